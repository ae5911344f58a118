Imports MySql.Data.MySqlClient
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Personnel

Partial Public Class frmUsersDetail
    Inherits Form

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If String.IsNullOrEmpty(selectedUserId) Then Return
        If String.IsNullOrWhiteSpace(txtKMUserName.Text) OrElse String.IsNullOrWhiteSpace(txtKMPassword.Text) Then
            MessageBox.Show("The user name and password are required.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Try
            SaveUserDetails()
            ReloadUsers()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If selectedRow Is Nothing Then Return
        If Me.ShowConfirm($"Do you like to delete the user {selectedRow("Name")}?") <> DialogResult.Yes Then Return
        ' Removed rather than hidden: the login reads every user row, hidden or not.
        ExecuteUserCommand("Delete From UserDetails Where UserDetailsGuid = @UserId")
        ReloadUsers()
    End Sub

    Private Async Sub btnCCSAddUserToService_Click(sender As Object, e As EventArgs) Handles btnCCSAddUserToService.Click
        Await SubmitPersonnel(AddCCSPersonnel())
    End Sub

    Private Async Sub btnCCSUpdateUserDetails_Click(sender As Object, e As EventArgs) Handles btnCCSUpdateUserDetails.Click
        Await SubmitPersonnel(UpdateCCSPersonnel())
    End Sub

    ''' <summary>
    ''' Links the personnel located at CCS to this user; the roles added in the grid give the
    ''' personnel its roles at the current service.
    ''' </summary>
    Private Async Sub btnCCSLinkUserToService_Click(sender As Object, e As EventArgs) Handles btnCCSLinkUserToService.Click
        Await SubmitPersonnel(UpdateCCSPersonnel())
    End Sub

    Private Async Sub btnRemoveFromCCSProvider_Click(sender As Object, e As EventArgs) Handles btnRemoveFromCCSProvider.Click
        Using dialog As New frmSelectRemovalReasonDialog
            If dialog.ShowDialog() <> DialogResult.OK Then Return
            Try
                Dim response = Await RemoveCCSPersonnelFromProvider(dialog.RemovalReasonCode, dialog.RemovalReasonOtherDescription, dialog.LastDayOfPersonnel)
                response.ShowMessage()
                If response.Success Then
                    ClearCCSDetails()
                    ReloadUsers()
                End If
            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
            End Try
        End Using
    End Sub

    Private Sub btnSuperUserRemoveCCSData_Click(sender As Object, e As EventArgs) Handles btnSuperUserRemoveCCSData.Click
        If selectedRow Is Nothing Then Return
        If Me.ShowConfirm("Do you like to remove the CCS details of this user?") <> DialogResult.Yes Then Return
        ClearCCSDetails()
        ReloadUsers()
    End Sub

    Private Async Sub btnUploadGeneralDetails_Click(sender As Object, e As EventArgs) Handles btnUploadGeneralDetails.Click
        Dim personnel As CCSPersonnelUpdate = CreateTopLevelPersonnelPayload()

        If chkPersonPreviousWorkInChildCare.Checked Then
            personnel.EmployedInAServices = New List(Of EmployedInAService) From {
                New EmployedInAService With {.ServiceName = txtEWCCSServiceName.Text,
                                             .Position = $"{cbEWCCSPosition.SelectedValue}",
                                             .PositionText = txtEWCCSOtherPosition.Text,
                                             .StreetLine1 = txtEWCCSStreetLine1.Text,
                                             .StreetLine2 = txtEWCCSStreetLine2.Text,
                                             .Suburb = txtEWCCSSuburb.Text,
                                             .Postcode = txtEWCCSPostcode.Text,
                                             .State = $"{cbEWCCSState.SelectedValue}",
                                             .PeriodFrom = dtpEWCCSPeriodFrom.Value,
                                             .PeriodTo = dtpEWCCSPeriodTo.Value}}
        End If

        If chkOtherBusiness.Checked Then
            personnel.OtherEnterprises = New List(Of OtherEnterprise) From {
                New OtherEnterprise With {.BusinessType = $"{cbOBEBusinessType.SelectedValue}",
                                          .BusinessTypeText = cbOBEBusinessType.Text,
                                          .BusinessName = txtOBEBusinessName.Text,
                                          .ABN = txtOBEBusinessABN.Text,
                                          .RTORegistrationCode = txtOBERegistrationCode.Text,
                                          .TypeOfInvolvement = txtOBETypeOfInvestiment.Text}}
        End If

        If chkSuitabilityOfPersonnel.Checked Then
            personnel.NotificationOfSuitability = New NotificationOfSuitability With {
                .Reason = $"{cbNOSReason.SelectedValue}",
                .DateOfAwareness = dtpNOSDateOfAwareness.Value,
                .RelevantInfo = txtNOSRelevantInformation.Text}
        End If

        Await SubmitPersonnel(_ccsClient.AccountManagement.SubmitPersonnelAsync(personnel, Threading.CancellationToken.None))
    End Sub

    Private Async Sub ctrlSupportingDocuments_UploadDocumentsRequested() Handles ctrlSupportingDocuments.UploadDocumentsRequested
        Try
            Dim personnel As CCSPersonnelUpdate = CreateTopLevelPersonnelPayload()
            personnel.SupportingDocuments = ctrlSupportingDocuments.ParseDocumentsAsCCSDocs(txtPersonnelId.Text)

            Dim response = Await _ccsClient.AccountManagement.SubmitPersonnelAsync(personnel, Threading.CancellationToken.None)
            response.ShowMessage()
            If response.Success Then ctrlSupportingDocuments.ResetNewDocumentsUI()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    ''' <summary>
    ''' The CCS details of a linked user are downloaded the first time one of the CCS tabs is opened.
    ''' </summary>
    Private Async Sub tcUserDetails_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcUserDetails.SelectedIndexChanged
        If tcUserDetails.SelectedTab Is tpKMDetails OrElse Not shouldLoadPersonnelDetails Then Return
        If currentFormState <> FormState.UpdateCCSDetails OrElse String.IsNullOrEmpty(SelectedPersonnelId) Then Return

        shouldLoadPersonnelDetails = False
        Try
            Me.UseWaitCursor = True
            FillPersonnelTab(Await _ccsClient.AccountManagement.GetPersonnelByIdAsync(SelectedPersonnelId, FluentExpandOptions.Create("Roles", "WWCC")))
        Catch ex As Exception
            shouldLoadPersonnelDetails = True
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Sends the personnel to CCS and, when CCS accepts it, keeps the user and its CCS details.
    ''' </summary>
    Private Async Function SubmitPersonnel(submission As Task(Of SubmitPersonnelServiceResponse)) As Task
        Try
            Dim response = Await submission
            response.ShowMessage()
            If Not response.Success Then Return

            If String.IsNullOrEmpty(txtPersonnelId.Text) Then txtPersonnelId.Text = response.Result?.PersonId
            If Not String.IsNullOrWhiteSpace(txtKMUserName.Text) Then SaveUserDetails()
            SaveCCSDetails()
            ReloadUsers()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Function

    Private Sub SaveUserDetails()
        ExecuteUserCommand("Insert Into UserDetails (UserDetailsGuid, Visible) Select @UserId, True From Dual Where Not Exists (Select 1 From UserDetails Where UserDetailsGuid = @UserId)")
        ExecuteUserCommand("Update UserDetails Set Firstname = @Firstname, Surname = @Surname, Login = @Login, Password1 = @Password, Supervisor = @Supervisor Where UserDetailsGuid = @UserId",
                           New MySqlParameter("@Firstname", txtKMFirstName.Text),
                           New MySqlParameter("@Surname", txtKMLastName.Text),
                           New MySqlParameter("@Login", txtKMUserName.Text),
                           New MySqlParameter("@Password", txtKMPassword.Text),
                           New MySqlParameter("@Supervisor", chkSupervisor.Checked))
    End Sub

    Private Sub SaveCCSDetails()
        ExecuteUserCommand("Update UserDetails Set CCSPersonnelId = @PersonnelId, CCSFirstname = @Firstname, CCSLastname = @Lastname, CCSMiddlename = @Middlename, CCSDateOfBirth = @DateOfBirth, ContactPhone = @Phone, ContactEmail = @Email Where UserDetailsGuid = @UserId",
                           New MySqlParameter("@PersonnelId", txtPersonnelId.Text),
                           New MySqlParameter("@Firstname", txtFirstName.Text),
                           New MySqlParameter("@Lastname", txtLastName.Text),
                           New MySqlParameter("@Middlename", txtMiddleName.Text),
                           New MySqlParameter("@DateOfBirth", dtpUserDateOfBirth.Value.Date),
                           New MySqlParameter("@Phone", txtPhoneNumber.Text),
                           New MySqlParameter("@Email", txtEmail.Text))
    End Sub

    Private Sub ClearCCSDetails()
        ExecuteUserCommand("Update UserDetails Set CCSPersonnelId = Null, CCSFirstname = Null, CCSLastname = Null, CCSMiddlename = Null, CCSDateOfBirth = Null, CCSRoles = Null Where UserDetailsGuid = @UserId")
    End Sub

    Private Sub ExecuteUserCommand(sql As String, ParamArray parameters() As MySqlParameter)
        Using conn As New MySqlConnection(gblConnectionString)
            Using cmd As New MySqlCommand(sql, conn)
                cmd.Parameters.AddWithValue("@UserId", selectedUserId)
                cmd.Parameters.AddRange(parameters)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reloads the user list and selects the user that was being edited again.
    ''' </summary>
    Private Sub ReloadUsers()
        Dim userId = selectedUserId
        RefreshUserList()
        For Each row As DataGridViewRow In dgvUsers.Rows
            If $"{CType(row.DataBoundItem, DataRowView)("UserId")}" = userId Then
                row.Selected = True
                Exit For
            End If
        Next
    End Sub

End Class
