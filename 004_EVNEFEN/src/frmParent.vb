' Holds the designer-side declarations for a Windows Forms form: references to its controls, its
' private working state and its disposal logic. The controls are declared WithEvents so that
' handler methods elsewhere in the class can attach to them with Handles clauses. Data tables, a
' binding source, a dispatcher and a lookup-form reference are kept as fields and stay Nothing
' until other members of the class assign them. Dispose releases the component container before
' passing control to the base form.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.CCSEnrolments

Imports Newtonsoft.Json
Imports System.Windows.Threading
Imports DordaNia.Services

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmParent
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these fields reachable from anywhere in the assembly. With WithEvents,
    ''' assigning a new control to one of them moves its Handles-based event handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GuardianName As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This field's type comes from the project's own EVNEFEN namespace rather than from the
    ''' Windows Forms library.
    ''' </summary>
    Friend WithEvents CmpFormChanged1 As EVNEFEN.cmpFormChanged
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents txtEziDebitMax As System.Windows.Forms.TextBox
    Friend WithEvents lblEziDebitMax As System.Windows.Forms.Label
    Friend WithEvents lnkCopyAddress As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCRNTick As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtPartnerEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtCCCAHealthCare As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtDentistPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblDentistPhone As System.Windows.Forms.Label
    Friend WithEvents txtDentist As System.Windows.Forms.TextBox
    Friend WithEvents lblDentist As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblGuardinPhone2 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblEziPhone As System.Windows.Forms.Label
    Friend WithEvents txtEziPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneMessage As System.Windows.Forms.Label
    Friend WithEvents chkKioskPartnerContactVisible As CheckBox
    Friend WithEvents gbKioskEmergencyOptions As GroupBox
    Friend WithEvents chkKioskContact2Visible As CheckBox
    Friend WithEvents chkKioskContact1Visible As CheckBox
    Friend WithEvents chkKioskContact3Visible As CheckBox
    Friend WithEvents butCopyFamilyGuid As Button
    Friend WithEvents lblDisplayFamilyGuid As Label
    Friend WithEvents chkIncludeEmail2 As CheckBox
    Friend WithEvents Label14 As Label
    Friend WithEvents chkEziDebit As CheckBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents butParentPortalReset As Button
    Friend WithEvents butParentPortalRemove As Button
    Friend WithEvents txtParentPortalPin As TextBox
    Friend WithEvents butParentPortalAdd As Button
    Friend WithEvents chkParentPortal As CheckBox
    Friend WithEvents lblUpdated2 As Label
    Friend WithEvents lblUpdated3 As Label
    Friend WithEvents lblUpdated1 As Label
    Friend WithEvents butUploadMessageToParentPortal As Button
    Friend WithEvents lblFamilyPortalMessage As Label
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents butDeleteMessage As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents gbParentPortal As GroupBox
    Friend WithEvents ModifiedOn As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents FamilyGuid As DataGridViewTextBoxColumn
    Friend WithEvents ParentPortal_NewsFeedGuid As DataGridViewTextBoxColumn

    ''' <summary>
    ''' A plain Dim at class level is Private. None of these fields gets a value here, so each reads
    ''' Nothing until it is assigned elsewhere in the class.
    ''' </summary>
    Dim dt As DataTable
    Dim dtChildren As DataTable
    Dim dr As DataRow
    Private bs1 As BindingSource
    Dim dtCCSEnrolments As DataTable
    Dim ParentPortalNewsFeedGuid As String
    ''' <summary>
    ''' The type comes from the WPF threading namespace imported above, not from Windows Forms.
    ''' </summary>
    Private uiDispatcher As Dispatcher


    ''' <summary>
    ''' Because the field is Shared ReadOnly, one serializer is created with the type and used by
    ''' every instance of the form. NullValueHandling.Ignore leaves null-valued members out when
    ''' writing JSON and skips null values when reading it.
    ''' </summary>
    Public Shared ReadOnly DefaultSerializer As JsonSerializer = New JsonSerializer() With {.NullValueHandling = NullValueHandling.Ignore}
    ''' <summary>
    ''' A Boolean field starts as False until something sets it.
    ''' </summary>
    Private Cancelling As Boolean
    Private _LookupFrm As frmLookupSingle

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is True only on an explicit Dispose call, so the container and the
            ' components it tracks are released only then. The Nothing check covers the case where
            ' no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this call sits in Finally, the base form still releases its own resources
            ' even when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
