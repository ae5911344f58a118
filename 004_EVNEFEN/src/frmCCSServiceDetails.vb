' Declares part of a Windows Forms dialog: controls for picking a reason, entering supporting
' information, requesting a change and showing a grid of cap percentages, plus fields for a timer,
' a supporting-documents table, a service client and a service record.
Imports CCSnet20.External.Common.Entities
Imports CCSnet20.External.FileUpload
Imports DordaNia.Reports
Imports System.Windows.Threading
Imports Janus.Windows.GridEX

Imports Serilog
Imports EVNEFEN.Controllers

Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Service
Imports VALLANOR.CCS.Enums
Imports VALLANOR.CCS.Client.Entities
Imports DordaNia.Common.Entities
Imports CCSServiceProxy
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCCSServiceDetails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cboxAccsReason As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAccsCapSupportingInformation As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnAccsRequestChange As System.Windows.Forms.Button
    Friend WithEvents grdACCSCapPercentages As Janus.Windows.GridEX.GridEX

    Private dispatcherTimer As DispatcherTimer
    Private ServiceSupportingDocuments As DataTable

    ''' <summary>
    ''' A class-level Dim is Private, like the fields above.
    ''' </summary>
    Dim _ccsClient As ICCSClient
    Dim ServiceResponse As CCSService

    ''' <summary>
    ''' InitializeComponent assigns the WithEvents controls, which is also when their Handles event
    ''' handlers get attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub

End Class
