' Holds the form's starting state: selection values begin empty or zero, the status text begins as
' "Loading", and thirteen per-week eligibility flags begin False. The constructor builds the
' designer controls, and Dispose releases the component container before base disposal.
Option Explicit On
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Imports Janus.Windows.GridEX
Imports System.ComponentModel
Imports System.Math
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.CentreListProvider

Partial Public Class frmQKSFAcquittal
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim FormStatus = "Loading"
    ''' <summary>
    ''' Declared without As, and Option Infer does not apply at class level, so these fields are
    ''' typed Object and hold empty strings.
    ''' </summary>
    Dim SelectedAcquittalYear = ""
    Dim SelectedAcquittalPeriod = ""
    Dim SelectedQKFSForecastGuid = ""
    Dim SelectedQKFSProgramGuid = ""
    Dim ds_ProgramGroup As New DataSet()
    Dim SelectedQKFSProgramsGuid = ""
    Dim SelectedProgramType = 0
    ''' <summary>
    ''' One flag per week, numbered 1 through 13.
    ''' </summary>
    Dim CentreIsEligibileForWeek1 As Boolean = False
    Dim CentreIsEligibileForWeek2 As Boolean = False
    Dim CentreIsEligibileForWeek3 As Boolean = False
    Dim CentreIsEligibileForWeek4 As Boolean = False
    Dim CentreIsEligibileForWeek5 As Boolean = False
    Dim CentreIsEligibileForWeek6 As Boolean = False
    Dim CentreIsEligibileForWeek7 As Boolean = False
    Dim CentreIsEligibileForWeek8 As Boolean = False
    Dim CentreIsEligibileForWeek9 As Boolean = False
    Dim CentreIsEligibileForWeek10 As Boolean = False
    Dim CentreIsEligibileForWeek11 As Boolean = False
    Dim CentreIsEligibileForWeek12 As Boolean = False
    Dim CentreIsEligibileForWeek13 As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures base disposal runs even if disposing the component container
        ' throws.
        Try
            ' The component container is released only on explicit disposal, not when disposing is
            ' False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
