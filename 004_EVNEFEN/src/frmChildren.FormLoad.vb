' Prepares the children form as it opens. It places the window, loads the data and sets field
' sizes, then shows or hides tabs, buttons and checkboxes based on the centre's state, type and
' name, the login password, a stored connection-string option and the centre settings. FormStatus
' stays "Loading" throughout and becomes "Unchanged" only once the controls have been filled.
Imports CCSServiceProxy
Imports DordaNia.Core
Imports DordaNia.Legacy.Services
Imports DordaNia.Observability
Imports DordaNia.Services
Imports Microsoft.Extensions.Logging
Imports Serilog


Partial Public Class frmChildren
    Inherits System.Windows.Forms.Form

    Dim ds As New DataSet
    Dim dsImmunisations As New DataSet
    ''' <summary>
    ''' Reset to "Loading" at the start of OnLoad and set to "Unchanged" after LoadData and
    ''' SetFieldSizes have run.
    ''' </summary>
    Dim FormStatus As String = "Loading"
    Dim blnDisplayImmunisation As Boolean = False
    Dim blnDisplaySchools As Boolean = False
    Dim CCSEnrolmentExists As Boolean = False
    Dim isAdding As Boolean = False
    Dim CancelRow As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Calling the base first raises the Load event before any of the setup below runs.
        MyBase.OnLoad(e)
        Me.Top = 10
        Me.Left = 10
        FormStatus = "Loading"
        ' Outside QLD the page is removed rather than hidden, so it cannot be reached while the
        ' form is open.
        If UCase(clsCentreDetails.State) <> "QLD" Then
            TabControl1.TabPages.Remove(TabQKFS)
        End If
        ' UCase only changes the stored password, so a stored value in any letter case still
        ' matches the upper-case literal.
        lblDisplayChildGuid.Visible = (UCase(clsCentreDetails.KMLoginPassword) = "SUPPORT_PASSWORD")
        butCopyChildGuid.Visible = (UCase(clsCentreDetails.KMLoginPassword) = "SUPPORT_PASSWORD")
        LoadData()
        SetFieldSizes()
        ' The bond button appears only when ProgramConverted is an empty string.
        butBond.Visible = (clsCentreDetails.ProgramConverted = "")
        chkActive.Visible = (UCase(clsCentreDetails.KMLoginPassword) = "SUPPORT_PASSWORD")
        txtFamilyGuid.Visible = (UCase(clsCentreDetails.KMLoginPassword) = "SUPPORT_PASSWORD")
        lblFamilyGuid.Visible = (UCase(clsCentreDetails.KMLoginPassword) = "SUPPORT_PASSWORD")
        txtChildGuid.Visible = (UCase(clsCentreDetails.KMLoginPassword) = "SUPPORT_PASSWORD")
        lblChildGuid.Visible = (UCase(clsCentreDetails.KMLoginPassword) = "SUPPORT_PASSWORD")
        ' Upper-casing the centre name makes this Contains match ignore letter case.
        lblEnrolmentLastUpdated.Visible = UCase(clsCentreDetails.CentreName).Contains("TELDAREN")
        txtEnrolmentLastUpdated.Visible = UCase(clsCentreDetails.CentreName).Contains("TELDAREN")
        butToday.Visible = UCase(clsCentreDetails.CentreName).Contains("TELDAREN")
        ' Both pre-school flags apply only to long day care centres.
        chkIsEligibleForPreSchoolHours.Visible = (clsCentreDetails.CentreType = TypeOfCentre.LongDayCare)
        chkIsSchoolAge.Visible = (clsCentreDetails.CentreType = TypeOfCentre.LongDayCare)
        chkStartStrong.Visible = (UCase(clsCentreDetails.State) = "NSW")

        FormStatus = "Unchanged"

        'If CentreConnectionString has no path then don't allow Copy To New Centre
        Dim oUtil0 As New clsUserDefaults("CentreConnectionString")
        ' Len gives 0 for Nothing as well as for an empty string, so an unset option hides the
        ' button.
        If Len(oUtil0.propUserOption1) > 0 Then
            butCopyToNewCentre.Visible = True
        Else
            butCopyToNewCentre.Visible = False
        End If

        Dim oUtil As New clsUserDefaults("CentreConnectionString")
        If Len(oUtil.propUserOption1) > 0 Then
            butCopyToNewCentre.Visible = True
        Else
            butCopyToNewCentre.Visible = False
        End If

        ' Show Early Works checkbox only when enabled in CentreSettings
        Dim settings = CentreSettingsManager.GetAll(False)
        ' CBool turns whatever value the settings return into the Boolean that Visible needs.
        chkEarlyWorks.Visible = CBool(settings.GetOrDefault("EarlyWorksEnabled", False))

        ' Show Kindy Hub Flag checkbox only when enabled in CentreSettings
        chkKindyHubFlag.Visible = CBool(settings.GetOrDefault("KindyHubEnabled", False))

    End Sub

End Class
