' Defines a Windows form for user details, declaring its controls, the state it keeps between
' actions, and how it releases resources. Controls are declared WithEvents so that handler methods
' can bind to their events with Handles clauses. Private fields hold the selected user, the
' selected personnel, the selected grid row, the supporting documents table, a CCS client and the
' current form state. The constructor builds the controls, and Dispose releases the components
' container before base disposal.
Imports System.Web.Script.Serialization
Imports VALLANOR.CCS.Client
Imports DordaNia.CCS.Models
Imports DordaNia.CCS.Models.People
Imports DordaNia.CCS.Models.Provider
Imports DordaNia.CCS.Models.SupportingDocuments
Imports DordaNia.CCS.Models.User
Imports DordaNia.Extensions

Imports CCSServiceProxy
Imports KM.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmUsersDetail
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the components
        ' container throws.
        Try
            ' The container is touched only on explicit disposal, never from a finalizer, and may
            ' be Nothing if no designer components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields moves its Handles-bound
    ''' event handlers to the new instance.
    ''' </summary>
    Friend WithEvents Label19 As Label
    Friend WithEvents txtOCCSStreetLine2 As TextBox
    Friend WithEvents txtOCCSStreetLine1 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtOCCSOtherPosition As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents cbOCCSPosition As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtOCCSServiceName As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents chkPersonPreviousWorkInChildCare As CheckBox
    Friend WithEvents pnPersonPreviousWorkInChildCare As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents dtpEWCCSPeriodTo As DateTimePicker
    Friend WithEvents dtpEWCCSPeriodFrom As DateTimePicker
    Friend WithEvents Label25 As Label
    Friend WithEvents cbEWCCSState As ComboBox
    Friend WithEvents txtEWCCSPostcode As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents txtEWCCSSuburb As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents txtEWCCSStreetLine2 As TextBox
    Friend WithEvents txtEWCCSStreetLine1 As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents txtEWCCSOtherPosition As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents cbEWCCSPosition As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtEWCCSServiceName As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents chkOtherBusiness As CheckBox
    Friend WithEvents pnOtherBusiness As Panel
    Friend WithEvents txtOBETypeOfInvestiment As TextBox
    Friend WithEvents txtOBERegistrationCode As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents txtOBEBusinessABN As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents cbOBEBusinessType As ComboBox
    Friend WithEvents Label42 As Label
    Friend WithEvents txtOBEBusinessName As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents chkPreviousHistoryAdministrationReceivership As CheckBox
    Friend WithEvents chkPreviousHistoryDirectorShareHolderReceivership As CheckBox
    Friend WithEvents btnUploadGeneralDetails As Button
    Friend WithEvents chkSuitabilityOfPersonnel As CheckBox
    Friend WithEvents pnSuitabilityOfPersonnel As Panel
    Friend WithEvents txtNOSRelevantInformation As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents cbNOSReason As ComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents dtpNOSDateOfAwareness As DateTimePicker
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lnkShowPassword As LinkLabel

    ''' <summary>
    ''' Starts as True on every new instance, before any other code runs.
    ''' </summary>
    Private shouldLoadPersonnelDetails As Boolean = True
    Private _selectedPersonnelId As String
    Private selectedUserId As String
    Private selectedRow As DataRowView
    ''' <summary>
    ''' What the user is doing on the form: adding a user, adding or updating CCS personnel, or
    ''' linking a user to personnel.
    ''' </summary>
    Private Enum FormState
        None
        NewUser
        NewCCSUser
        UpdateCCSDetails
        LinkUser
    End Enum

    ''' <summary>
    ''' Starts at None, so a new form has none of the add, update or link actions selected.
    ''' </summary>
    Private currentFormState As FormState = FormState.None

    ''' <summary>
    ''' Begins as Nothing, so code reading it has to handle the case where no table has been
    ''' assigned.
    ''' </summary>
    Private currentSupportingDocuments As DataTable
    ''' <summary>
    ''' Typed as the ICCSClient interface, so any implementation can be assigned here. It begins as
    ''' Nothing.
    ''' </summary>
    Private _ccsClient As VALLANOR.CCS.Client.ICCSClient

#Region "Constructors"
    ''' <summary>
    ''' InitializeComponent has to run before any other constructor code, because the control fields
    ''' stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

End Class
