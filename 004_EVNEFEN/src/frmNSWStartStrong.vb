' Declares the designer half of a Windows Forms form. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container. Grid and column
' fields cover children and settings, with a parallel set of columns suffixed 3YearOlds.
' Form-level fields hold two datasets, a selected week, a transaction date and zero-initialised
' amounts and maxima, shared by every member of the partial class.
Imports DordaNia.Services
Imports Microsoft.Extensions.Logging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents control field is assigned before
    ''' any other code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form disposal run even if disposing the container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), not on
            ' the finalizer path. The Nothing check covers a form with no container-owned
            ' components.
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
    ''' WithEvents lets Handles clauses attach to these controls, and reassigning a field moves its
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents dgvChildren3YearOlds As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents dgvSettings3YearOlds As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents FundingReceived3YearOlds As DataGridViewTextBoxColumn
    Friend WithEvents AnnualAmountPerChild3YearOlds As DataGridViewTextBoxColumn
    Friend WithEvents NumberOfWeeks3YearOlds As DataGridViewTextBoxColumn
    Friend WithEvents WeeklyAmountPerChild3YearOlds As DataGridViewTextBoxColumn
    Friend WithEvents NSWStartStrongSettingsGuid3YearOlds As DataGridViewTextBoxColumn
    Friend WithEvents Year As DataGridViewTextBoxColumn
    Friend WithEvents FundingReceived As DataGridViewTextBoxColumn
    Friend WithEvents AnnualAmountPerChild As DataGridViewTextBoxColumn
    Friend WithEvents NumberOfWeeks As DataGridViewTextBoxColumn
    Friend WithEvents WeeklyAmountPerChild As DataGridViewTextBoxColumn
    Friend WithEvents NSWStartStrongSettingsGuid As DataGridViewTextBoxColumn

#Region "Variables"

    Dim SelectedWeek As String
    Dim ds_Children As New DataSet

    Dim TransDate As DateTime
    Dim ds_Settings As New DataSet

    ''' <summary>
    ''' These are declared without As, so their type is Integer under Option Infer On and Object
    ''' otherwise, and arithmetic with decimal amounts behaves differently in each case.
    ''' </summary>
    Dim SSAmount = 0
    Dim WeeklyMaximum = 0
    Dim YearlyMaximum = 0
    Dim WeeklyMaximum3Years = 0
    Dim YearlyMaximum3Years = 0

    ''' <summary>
    ''' This is held as a two-character string, so any comparison with it is textual rather than
    ''' numeric.
    ''' </summary>
    Dim BetweenRange = "01"

#End Region

End Class
