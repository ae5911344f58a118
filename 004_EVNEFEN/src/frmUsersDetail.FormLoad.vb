Imports System.Windows.Threading
Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Constants.CCSConstants.AccountManagement
Imports VALLANOR.CCS.Client.SupportingClasses.AccountManagement
Imports VALLANOR.CCS.Client.Extensions

Partial Public Class frmUsersDetail
    Inherits System.Windows.Forms.Form

#Region "  Properties  "


    Public Property SelectedPersonnelId As String
        Get
            Return _selectedPersonnelId
        End Get
        Set(value As String)
            If String.IsNullOrEmpty(value) Or value <> _selectedPersonnelId Then shouldLoadPersonnelDetails = True
            _selectedPersonnelId = value

        End Set
    End Property

#End Region

    Private Sub frmUsersDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()

        If clsCentreDetails.IsIxririoPassword = True Then
            btnSuperUserRemoveCCSData.Visible = True
            lnkShowPassword.Visible = True
        End If

        ctrlSupportingDocuments.SetDocumentTypes(CCSConstants.AccountManagement.DocumentTypes)

        RunOnLoaded(Me, Sub() LoadForms())
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = (Keys.Control Or Keys.S) Then lnkShowPassword.Visible = True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub LoadForms()
        HideCCSTabs()
        RefreshUserList()

        Dim statesDataSource As DataTable = GetStates().ToDataTable()
        Dim personnelPositionDataSource As DataTable = PersonnelPositions.Names.ToDataTable()


        gdUserWwcc.DataSource = GetUserWwccTableTemplate()
        gdUserWwcc.DropDowns("ddIssuingState").DataSource = statesDataSource.Copy()

        gdUserRoles.DropDowns("ddRoles").DataSource = PersonnelRoles.Names.ToDataTable()
        gdUserRoles.DropDowns("ddPositions").DataSource = personnelPositionDataSource.Copy()
        gdUserRoles.DataSource = GetUserRolesTableTemplate()

        cbEWCCSPosition.DataSource = personnelPositionDataSource.Copy()
        cbOCCSPosition.DataSource = personnelPositionDataSource.Copy()

        cbEWCCSState.DataSource = statesDataSource.Copy()
        cbOCCSState.DataSource = statesDataSource.Copy()

        cbOBEBusinessType.DataSource = PersonnelBusinessTypes.ToDataTable()

        cbNOSReason.DataSource = NotificationOfSuitabilityReasons.ToDataTable()
    End Sub

    Private Function GetUserRolesTableTemplate() As DataTable
        Dim tUserRoles As New DataTable
        tUserRoles.Columns.Add("Role")
        tUserRoles.Columns.Add("Position")
        tUserRoles.Columns.Add("PositionText")
        tUserRoles.Columns.Add("StartDate", GetType(Date))
        tUserRoles.Columns.Add("EndDate", GetType(Date))

        Return tUserRoles
    End Function

    Private Function GetUserWwccTableTemplate() As DataTable
        Dim tUserWwcc As New DataTable
        tUserWwcc.Columns.Add("cardNumber")
        tUserWwcc.Columns.Add("expiryDate", GetType(Date))
        tUserWwcc.Columns.Add("issuingState")

        Return tUserWwcc
    End Function

    Private Sub RefreshUserList()
        dgvUsers.AutoGenerateColumns = False
        dgvUsers.DataSource = gblDBConnector.GetDataTable("Select UserDetailsGuid As UserId, Firstname, Surname, concat_ws(' ' ,FirstName,Surname) as Name, Login, Password1, Supervisor, CCSPersonnelId, CCSFirstname, CCSLastname, CCSMiddlename, CCSDateOfBirth, CCSRoles, ContactPhone, ContactMobile, ContactEmail From UserDetails  Where Visible = True Order By Firstname, Surname ")
    End Sub

End Class
