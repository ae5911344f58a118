' Declares the form's selection and print-heading fields with empty-string or zero defaults,
' builds the designer controls in the constructor, and releases the designer component container
' on disposal.
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DordaNia.Reports
Imports VALLANOR.CCS.Client.Services

Partial Public Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim FormStatus = "Loading"
    ''' <summary>
    ''' Created along with the form, so it is never Nothing unless something reassigns it.
    ''' </summary>
    Dim ds_ProgramGroup As New DataSet
    ''' <summary>
    ''' These fields have no As clause, so they are typed Object and start as an empty string or
    ''' zero.
    ''' </summary>
    Dim SelectedQKFSForecastGuid = ""
    Dim SelectedQKFSProgramGuid = ""
    Dim SelectedQKFSProgramsGuid = ""
    Dim SelectedProgramType = 0
    Private PrintSelectedProgramName = ""
    Dim PrintForecastHeading = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not during finalization, and only
            ' if the designer created them.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base cleanup still happens if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
