' Partial form class that holds the centre details form's state as fields: two event-bound
' controls, loaded data, flags, user-default settings, a bookings manager and a device manager.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Forms
Imports Janus.Data
Imports Janus.Windows.GridEX
Imports DordaNia.Services.Collections
Imports DordaNia.Services.Core.DataEncryptionServices
Imports DordaNia.Services.Sys
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Common
Imports VALLANOR.CCS.Client.Models
Imports VALLANOR.CCS.Client.Servicing
Imports EVNEFEN.KMUtilities
Imports KMEmail
Imports Microsoft.Extensions.DependencyInjection
Imports Microsoft.Extensions.Logging
Imports Newtonsoft.Json
Imports Serilog

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCentreDetails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whichever CheckBox is assigned here, and reassigning
    ''' the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents chkEarlyWorks As CheckBox
    Friend WithEvents lblEarlyWorks As Label

#Region " Declarations & Initialisation "

    ''' <summary>
    ''' Dim at class level makes these fields Private.
    ''' </summary>
    Dim dt As DataTable
    Dim ds As DataSet

    ''' <summary>
    ''' A Boolean field starts False until code sets it.
    ''' </summary>
    Private LoadComplete As Boolean
    Dim curr_row As DataRow
    ''' <summary>
    ''' This Dispatcher type is from WPF's threading namespace, not Windows Forms.
    ''' </summary>
    Private dispUI As System.Windows.Threading.Dispatcher
    Private trainingModeActivated As Boolean

    Private MyUserEmailSettingsCentre As clsUserDefaults
    Private MyUserEmailSettingsMailJet As clsUserDefaults
    Private MyUserEmailSettingsSendGrid As clsUserDefaults

    Private MyUserWebLoginDetails As clsUserDefaults

    Private bookManager As EVNEFEN.KmApi.OnlineBookingsManager

    Private isDebug As Boolean

    Private DeviceManager As CCSDeviceManager

#End Region

End Class
