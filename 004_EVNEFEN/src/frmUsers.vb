' Declares the controls and form-level fields of the frmUsers Windows Forms form, and releases its
' component container when the form is disposed. The class is Partial, so these fields belong to
' one type with the rest of frmUsers. Controls are declared WithEvents so that Handles clauses can
' bind to their events. Dispose frees the components before handing off to the base Form.
Imports System.Net.Http
Imports CCSServiceProxy.com.tessera_data
Imports VALLANOR.CCS.Client
Imports System.Windows.Forms.DataVisualization.Charting
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmUsers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone. The container stays Nothing unless something assigned it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in every case, so the base Form always releases its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes each assignment to these fields detach handlers from the old control and
    ''' attach them to the new one.
    ''' </summary>
    Friend WithEvents cmbPositionType As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents lblQualification2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblRelational As Label
    Friend WithEvents txtLastname As TextBox
    Friend WithEvents txtPhoneNumber As TextBox
    Friend WithEvents lblPositionType As Label
    Friend WithEvents lblPhoneAsterisk As Label
    Friend WithEvents lblQualification1 As Label
    Friend WithEvents cmbQualification As ComboBox
    Friend WithEvents cmbRelationship As ComboBox
    Friend WithEvents lblLastname As Label
    Friend WithEvents chkGenerateFees As CheckBox
    Friend WithEvents chkSetup As CheckBox
    Friend WithEvents chkDataEntry As CheckBox
    Friend WithEvents chkBonds As CheckBox
    Friend WithEvents chkReports As CheckBox
    Friend WithEvents chkTools As CheckBox
    Friend WithEvents butUpdateCCMS As Button
    Friend WithEvents lblTOC As Label
    Friend WithEvents butTypeOfCare1 As Button
    Friend WithEvents butTypeOfCare3 As Button
    Friend WithEvents butTypeOfCare2 As Button
    Friend WithEvents btnSaveKM As Button
    Friend WithEvents btnAddNew As Button
    Friend WithEvents txtCCBApprovalID As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents lblCCBApprovalID As Label
    Friend WithEvents lblDisplayTOC As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents lblLoginName As Label
    Friend WithEvents txtLoginName As TextBox
    Friend WithEvents txtLoginPassword As TextBox
    Friend WithEvents txtFirstname_KM As TextBox
    Friend WithEvents lblFirstname_KM As Label
    Friend WithEvents txtLastName_KM As TextBox
    Friend WithEvents lblLastname_KM As Label
    Friend WithEvents butSynchronizeAll As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents butDelete As Button
    Friend WithEvents lblAuthorisedPersonID As Label
    Friend WithEvents lblAuthorisedPersonSurname As Label
    Friend WithEvents btnHelp_2 As Button
    Friend WithEvents btnHelp_3 As Button
    Friend WithEvents btnHelp_4 As Button
    Friend WithEvents grpTheBlock As GroupBox
    Friend WithEvents lblUnAuthorisedMessage As Label
    Friend WithEvents txtCarerCRN As TextBox
    Friend WithEvents lblCarerCRN As Label
    Friend WithEvents butAddEndDate As Button

    ''' <summary>
    ''' Dim fields in a class default to Private and start as Nothing, so code must assign them
    ''' before use.
    ''' </summary>
    Dim dt As DataTable
    Dim dr, dr2 As DataRow
    Private bs1 As BindingSource
    Dim SelectedCCBApprovalID As String

    ''' <summary>
    ''' Public and starts False until some code sets it.
    ''' </summary>
    Public frmUsersFormOpeningForFirstTime As Boolean

    ''' <summary>
    ''' Four separate help-screen references, each Nothing until a frmUsersHelp instance is
    ''' assigned.
    ''' </summary>
    Private _HelpScreen1 As frmUsersHelp
    Private _HelpScreen2 As frmUsersHelp
    Private _HelpScreen3 As frmUsersHelp
    Private _HelpScreen4 As frmUsersHelp
End Class
