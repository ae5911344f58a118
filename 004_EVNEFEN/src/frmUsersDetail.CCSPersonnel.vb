Imports System.Threading.Tasks
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
Imports MySql.Data.MySqlClient
Imports System.Net.Http
Imports VALLANOR.CCS.Client.Entities.AccountManagement


Partial Public Class frmUsersDetail
	Inherits Form

	''' <summary>
	''' sets the user form controls
	''' </summary>
	''' <remarks></remarks>
	Public Sub FillUserDetailsForm()
		'KM User Details
		txtKMFirstName.Text = $"{selectedRow("FirstName")}"
		txtKMLastName.Text = $"{selectedRow("Surname")}"
		txtKMUserName.Text = $"{selectedRow("Login")}"
		txtKMPassword.Text = $"{selectedRow("Password1")}"
		chkSupervisor.Checked = $"{selectedRow("Supervisor")}".Equals("True")

		If Not String.IsNullOrEmpty(SelectedPersonnelId) Then
			'Set form status to loading
			currentFormState = FormState.UpdateCCSDetails

			'CCS User Details
			'Quickfix - Restrict access to personnel id. CCS and KM databases are not in sync with respect to the ccs personnel id and user id remapping.
			txtPersonnelId.Text = SelectedPersonnelId
			txtFirstName.Text = $"{selectedRow("CCSFirstname")}"
			txtLastName.Text = $"{selectedRow("CCSLastname")}"
			txtMiddleName.Text = $"{selectedRow("CCSMiddlename")}"

			txtEmail.Text = $"{selectedRow("ContactEmail")}"
			txtPhoneNumber.Text = $"{selectedRow("ContactPhone")}"
      dtpUserDateOfBirth.Value = If(String.IsNullOrEmpty($"{selectedRow("CCSDateOfBirth")}"), dtpUserDateOfBirth.MinDate, DirectCast(selectedRow("CCSDateOfBirth"), Date))

      ShowCCSTabs()
			gbCCSOptions.Visible = False
		Else
			'Set form status to blank
			currentFormState = FormState.None
			HideCCSTabs()
			gbCCSOptions.Visible = True
		End If

		'Need additional option to link
		If clsCentreDetails.CentreType = TypeOfCentre.FamilyDayCare Then
			HideCCSTabs()
			gbCCSOptions.Visible = False
			btnSuperUserRemoveCCSData.Visible = False
		End If
	End Sub

	Private Sub FillPersonnelTab(personnel As CCSPersonnel)
		If personnel Is Nothing Then
			MessageBox.Show("Personnel could not be downloaded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If

		txtPersonnelId.Text = personnel.PersonId
		txtFirstName.Text = personnel.FirstName
		txtLastName.Text = personnel.LastName
		txtMiddleName.Text = personnel.MiddleName
		dtpUserDateOfBirth.Value = personnel.DateOfBirth

		'Fill in user wwcc grid
		Dim wwccDataTable As DataTable = gdUserWwcc.DataSource

		wwccDataTable.Rows.Clear()
		wwccDataTable.AcceptChanges()

		For Each item In personnel.WWCCDetails
			Dim row As DataRow = wwccDataTable.NewRow

			row("cardNumber") = item.CardNumber
			row("expiryDate") = item.ExpiryDate
			row("issuingState") = item.IssuingState

			wwccDataTable.Rows.Add(row)
		Next
		wwccDataTable.AcceptChanges()

		'Fill in user roles grid		
		Dim rolesDataTable As DataTable = gdUserRoles.DataSource

		rolesDataTable.Rows.Clear()
		rolesDataTable.AcceptChanges()
		For Each role As PersonnelRole In personnel.Roles
			Dim row As DataRow = rolesDataTable.NewRow()

			row("Role") = role.Type
			row("Position") = role.Position
			row("PositionText") = role.PositionText
			row("StartDate") = role.StartDate
			row("EndDate") = role.EndDate

			rolesDataTable.Rows.Add(row)
		Next

		rolesDataTable.AcceptChanges()
	End Sub

	Private Sub dgvUsers_SelectionChanged(sender As Object, e As EventArgs) Handles dgvUsers.SelectionChanged
		'Reset all forms
		FormUtils.ResetControls(tpCCSDetails)
		FormUtils.ResetControls(tpKMDetails)
		FormUtils.ResetControls(tpGeneralDetails)

		txtKMPassword.UseSystemPasswordChar = True

		If gdUserRoles.DataSource IsNot Nothing Then CType(gdUserRoles.DataSource, DataTable).Rows.Clear()
		If gdUserWwcc.DataSource IsNot Nothing Then CType(gdUserWwcc.DataSource, DataTable).Rows.Clear()

		If dgvUsers.SelectedRows.Count > 0 Then
			selectedRow = dgvUsers.SelectedRows(0).DataBoundItem
			selectedUserId = $"{selectedRow("UserId")}"
			SelectedPersonnelId = $"{selectedRow("CCSPersonnelId")}"

			tcUserDetails.SelectTab(0)
			FillUserDetailsForm()
		Else
			currentFormState = FormState.None
			selectedRow = Nothing
			selectedUserId = Nothing
			SelectedPersonnelId = Nothing
		End If
	End Sub

	''' <summary>
	''' User clicks the link exising button on the button management dialog form
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub btnCCSLinkExistingUser_Click(sender As Object, e As EventArgs) Handles btnCCSLinkExistingUser.Click
		Using frmLocatePersonnel As New frmLocateCCSPersonnelDialog
			If frmLocatePersonnel.ShowDialog() = DialogResult.OK Then
				currentFormState = FormState.LinkUser
				FillPersonnelTab(frmLocatePersonnel.SelectedPersonnel)

				ShowCCSTabs()
        tcUserDetails.SelectTab(tpCCSDetails)
      End If
		End Using
	End Sub

	Private Sub btnCCSLinkNewUser_Click(sender As Object, e As EventArgs) Handles btnCCSLinkNewUser.Click

	  ShowCCSTabs()

		currentFormState = FormState.NewCCSUser

		'reset the form
		FormUtils.ResetControls(tpCCSDetails)
		FormUtils.ResetControls(tpGeneralDetails)

		tcUserDetails.SelectTab(tpCCSDetails)
	End Sub

	Private Sub btnNewUser_Click(sender As Object, e As EventArgs) Handles btnNewUser.Click
		'Enter new user mode
		currentFormState = FormState.NewUser

		HideCCSTabs()

		'reset the forms
		FormUtils.ResetControls(tpCCSDetails)
		FormUtils.ResetControls(tpKMDetails)
		FormUtils.ResetControls(tpGeneralDetails)

		'Clear Selection on datagrid & selectedId
		gbCCSOptions.Visible = False
		SelectedPersonnelId = Nothing
		selectedRow = Nothing
		selectedUserId = Guid.NewGuid().ToString()

		'Focus to first tab page
		tcUserDetails.SelectTab(0)

		txtKMFirstName.Focus()
	End Sub

	''' <summary>
	''' Ensures if theres no user selected to hide the CCS tabs
	''' </summary>
	Private Sub HideCCSTabs()
		If tcUserDetails.TabPages.Contains(tpCCSDetails) Then tcUserDetails.TabPages.Remove(tpCCSDetails)
		If tcUserDetails.TabPages.Contains(tpSupportingDocuments) Then tcUserDetails.TabPages.Remove(tpSupportingDocuments)
		If tcUserDetails.TabPages.Contains(tpGeneralDetails) Then tcUserDetails.TabPages.Remove(tpGeneralDetails)
	End Sub


	''' <summary>
	''' Shows the CCS Tabs
	''' </summary>
	Private Sub ShowCCSTabs()
		If Not tcUserDetails.TabPages.Contains(tpCCSDetails) Then tcUserDetails.TabPages.Add(tpCCSDetails)
		If Not tcUserDetails.TabPages.Contains(tpSupportingDocuments) Then tcUserDetails.TabPages.Add(tpSupportingDocuments)
		If Not tcUserDetails.TabPages.Contains(tpGeneralDetails) Then tcUserDetails.TabPages.Add(tpGeneralDetails)
		' Only personnel already at CCS (a linked user) can be removed from the provider.
		btnRemoveFromCCSProvider.Visible = currentFormState = FormState.UpdateCCSDetails
  End Sub

  Private Sub chkPersonHasOwnerOperatedChildCare_CheckedChanged(sender As Object, e As EventArgs) Handles chkPersonHasOwnerOperatedChildCare.CheckedChanged
	pnPersonOwnedOperatedChildCare.Visible = chkPersonHasOwnerOperatedChildCare.Checked
  End Sub

  Private Sub chkPersonPreviousWorkInChildCare_CheckedChanged(sender As Object, e As EventArgs) Handles chkPersonPreviousWorkInChildCare.CheckedChanged
	pnPersonPreviousWorkInChildCare.Visible = chkPersonPreviousWorkInChildCare.Checked
  End Sub

  Private Sub chkOtherBusiness_CheckedChanged(sender As Object, e As EventArgs) Handles chkOtherBusiness.CheckedChanged
	pnOtherBusiness.Visible = chkOtherBusiness.Checked
  End Sub

  Private Sub chkSuitabilityOfPersonnel_CheckedChanged(sender As Object, e As EventArgs) Handles chkSuitabilityOfPersonnel.CheckedChanged
	pnSuitabilityOfPersonnel.Visible = chkSuitabilityOfPersonnel.Checked
  End Sub

  Private Sub lnkShowPassword_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkShowPassword.LinkClicked
    txtKMPassword.UseSystemPasswordChar = False
    ' A WinForms timer: Mono's message loop runs no WPF DispatcherTimer.
    Dim displayPasswordTimer As New Timer With {.Interval = 3000}
    AddHandler displayPasswordTimer.Tick, Sub()
                                            txtKMPassword.UseSystemPasswordChar = True
                                            displayPasswordTimer.Dispose()
                                          End Sub
    displayPasswordTimer.Start()
  End Sub

  Private Function CreateTopLevelPersonnelPayload() As CCSPersonnelUpdate
    Dim updatePersonnel As New CCSPersonnelUpdate With {.ProviderId = clsCentreDetails.CCSProviderId,
                                                        .PersonId = txtPersonnelId.Text,
                                                        .LastName = txtLastName.Text,
                                                        .FirstName = txtFirstName.Text,
                                                        .MiddleName = txtMiddleName.Text,
                                                        .DateOfBirth = dtpUserDateOfBirth.Value,
                                                        .Phone = txtPhoneNumber.Text,
                                                        .Email = txtEmail.Text
                                                        }

    Return updatePersonnel
  End Function

  ''' <summary>
  ''' Updates the personnel details
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function UpdateCCSPersonnel() As Task(Of SubmitPersonnelServiceResponse)

    Dim updatePersonnel As CCSPersonnelUpdate = CreateTopLevelPersonnelPayload()

    gdUserWwcc.UpdateData()
    Dim wwccChangedItems As DataTable = GetDataTableChanges(gdUserWwcc.DataSource)

    ' Process and pull personnel wwcc's
    If wwccChangedItems IsNot Nothing Then
      Dim personnelWwccsList As New List(Of PersonnelWWCCDetails)

      For Each row As DataRow In wwccChangedItems.Rows
        personnelWwccsList.Add(New PersonnelWWCCDetails() With {.CardNumber = $"{row("cardNumber")}",
                                                                .Action = $"{row("action")}",
                                                                .ExpiryDate = CDate(DateTimeUtils.ParseDateOrDefault($"{row("expiryDate")}", DateTime.Today)),
                                                                .IssuingState = $"{row("issuingState")}"})
      Next

      If personnelWwccsList.Any Then updatePersonnel.WWCCs = personnelWwccsList
    End If

    Dim serviceRoles As New List(Of PersonnelRole)
    Dim providerRoles As New List(Of PersonnelRole)
    gdUserRoles.UpdateData()
    Dim rolesChanges As DataTable = GetDataTableChanges(gdUserRoles.DataSource)

    ' Process and pull personnel roles
    If rolesChanges IsNot Nothing Then
      For Each row As DataRow In rolesChanges.Rows
        Dim position = $"{row("Position")}"
        Dim roleType = $"{row("Role")}"
        Dim positionText = $"{row("PositionText")}"
        Dim startDate = If(String.IsNullOrEmpty($"{row("StartDate")}"), DateTime.Today, DirectCast(row("StartDate"), Date))
        Dim endDate = If(String.IsNullOrEmpty($"{row("EndDate")}"), DateTime.MaxValue, DirectCast(row("EndDate"), Date))
        Dim action = $"{row("action")}"

        If CCSConstants.AccountManagement.PersonnelRoles.IsProviderRole(roleType) Then
          providerRoles.Add(New PersonnelRole() With {.Type = roleType, .Action = action, .StartDate = startDate, .Position = position, .PositionText = positionText, .EndDate = endDate})
        Else
          Dim serviceRole As New PersonnelRole() With {.Type = roleType, .Action = action, .StartDate = startDate, .EndDate = endDate}
          If "03" = action Then
            serviceRole.EndDate = DateTimeUtils.Max({If(serviceRole.EndDate = DateTime.MaxValue, DateTime.MinValue, serviceRole.EndDate), serviceRole.StartDate, DateTime.Today.AddDays(1)})
          End If
          serviceRoles.Add(serviceRole)
        End If
      Next
    End If

    ' Add provider roles if any
    If providerRoles.Any Then
      updatePersonnel.ProviderRoles = providerRoles
    End If

    ' Add service roles if any
    If serviceRoles.Any Then
      Dim action = "02"
      If serviceRoles.All(Function(f) f.Action = "01") Then
        action = "01"
      ElseIf serviceRoles.All(Function(f) f.Action = "03") Then
        action = "03"
      End If

      'Specific service roles are not created as part of the personnel
      Dim currentServiceRoles = PersonnelServiceRoles.Create(clsCentreDetails.CCSServiceID, serviceRoles)
      currentServiceRoles.Action = action

      updatePersonnel.ServiceRoles = New List(Of PersonnelServiceRoles) From {currentServiceRoles}
    End If

    updatePersonnel.Declarations = New PersonnelDeclarations With {
      .AdverseEvents = False,
      .AustralianFinancialSecurityAuthority = True,
      .AustralianSecuritiesInvestmentsCommission = True,
      .PoliceCheck = True,
      .WWCC = True}

    Dim parsedDocs = ctrlSupportingDocuments.ParseDocumentsAsCCSDocs(Nothing)
    Dim convertedDocs As New List(Of Entities.Common.SupportingDocument)
    For Each doc In parsedDocs
      convertedDocs.Add(New Entities.Common.SupportingDocument() With {
                     .DocumentType = doc.DocumentType,
                     .FileContent = doc.FileContent,
                     .FileName = doc.FileName,
                     .MIMEType = doc.MIMEType
                    })
    Next
    If convertedDocs.Count > 0 Then updatePersonnel.SupportingDocuments = convertedDocs.ToArray()

    Return _ccsClient.AccountManagement.SubmitPersonnelAsync(updatePersonnel, Threading.CancellationToken.None)
  End Function

  Private Function AddCCSPersonnel() As Task(Of SubmitPersonnelServiceResponse)
    Dim updatePersonnel = New CCSPersonnelUpdate With {.ProviderId = clsCentreDetails.CCSProviderId,
                                                       .PersonId = txtPersonnelId.Text,
                                                       .LastName = txtLastName.Text,
                                                       .FirstName = txtFirstName.Text,
                                                       .MiddleName = txtMiddleName.Text,
                                                       .DateOfBirth = dtpUserDateOfBirth.Value,
                                                       .Phone = txtPhoneNumber.Text,
                                                       .Email = txtEmail.Text,
                                                       .PRODARANumber = txtProdaRA.Text
                                                      }

    gdUserWwcc.UpdateData()
    Dim wwccChangedItems As DataTable = GetDataTableChanges(gdUserWwcc.DataSource)

    ' Process and pull personnel wwcc's
    If wwccChangedItems IsNot Nothing Then
      Dim personnelWwccsList As New List(Of PersonnelWWCCDetails)

      For Each row As DataRow In wwccChangedItems.Rows
        personnelWwccsList.Add(New PersonnelWWCCDetails() With {.CardNumber = $"{row("cardNumber")}",
                                                                .ExpiryDate = CDate(DateTimeUtils.ParseDateOrDefault(row("expiryDate"), DateTime.Today)),
                                                                .IssuingState = $"{row("issuingState")}"})
      Next

      If personnelWwccsList.Any Then updatePersonnel.WWCCs = personnelWwccsList
    End If

    Dim serviceRoles As New List(Of PersonnelRole)
    Dim providerRoles As New List(Of PersonnelRole)
    gdUserRoles.UpdateData()
    Dim rolesChanges As DataTable = GetDataTableChanges(gdUserRoles.DataSource)

    ' Process and pull personnel roles
    If rolesChanges IsNot Nothing Then
      For Each row As DataRow In rolesChanges.Rows
        Dim position = $"{row("Position")}"
        Dim roleType = $"{row("Role")}"
        Dim positionText = $"{row("PositionText")}"
        Dim startDate = If(String.IsNullOrEmpty($"{row("StartDate")}"), DateTime.Today, DirectCast(row("StartDate"), Date))
        Dim action = $"{row("action")}"

        If "03" <> action Then
          If CCSConstants.AccountManagement.PersonnelRoles.IsProviderRole(roleType) Then
            providerRoles.Add(New PersonnelRole() With {.Type = roleType, .StartDate = startDate, .Position = position, .PositionText = positionText, .Phone = txtPhoneNumber.Text, .Email = txtEmail.Text})
          Else
            serviceRoles.Add(New PersonnelRole() With {.Type = roleType, .StartDate = startDate})
          End If
        End If
      Next
    End If

    ' Add provider roles if any
    If providerRoles.Any Then
      updatePersonnel.ProviderRoles = providerRoles
    End If

    ' Add service roles if any
    If serviceRoles.Any Then
      Dim currentServiceRoles = PersonnelServiceRoles.Create(clsCentreDetails.CCSServiceID, serviceRoles)
      currentServiceRoles.Email = txtEmail.Text
      currentServiceRoles.Phone = txtPhoneNumber.Text
      updatePersonnel.ServiceRoles = New List(Of PersonnelServiceRoles) From {currentServiceRoles}
    End If

    updatePersonnel.Declarations = New PersonnelDeclarations With {
      .AdverseEvents = False,
      .AustralianFinancialSecurityAuthority = True,
      .AustralianSecuritiesInvestmentsCommission = True,
      .PoliceCheck = True,
      .WWCC = True}

    Dim parsedDocs = ctrlSupportingDocuments.ParseDocumentsAsCCSDocs(Nothing)
    Dim convertedDocs As New List(Of Entities.Common.SupportingDocument)
    For Each dr In parsedDocs
      convertedDocs.Add(New Entities.Common.SupportingDocument() With {
                     .DocumentType = dr.DocumentType,
                     .FileContent = dr.FileContent,
                     .FileName = dr.FileName,
                     .MIMEType = dr.MIMEType
                    })
    Next
    If convertedDocs.Count > 0 Then updatePersonnel.SupportingDocuments = convertedDocs.ToArray()

    Return _ccsClient.AccountManagement.SubmitPersonnelAsync(updatePersonnel, Threading.CancellationToken.None)
  End Function

  ''' <summary>
  ''' Removes the user from a CCS Provider with a predefined reason for being removed.
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function RemoveCCSPersonnelFromProvider(reason As String, otherReason As String, endDate As Date) As Task(Of SubmitPersonnelServiceResponse)

    Dim updatePersonnel As New CCSPersonnelUpdate With {.ProviderId = clsCentreDetails.CCSProviderId,
                                                        .PersonId = txtPersonnelId.Text,
                                                        .LastName = txtLastName.Text,
                                                        .DateOfBirth = dtpUserDateOfBirth.Value,
                                                        .RemovalReason = reason,
                                                        .LastDayOfPerson = endDate,
                                                        .Email = txtEmail.Text,
                                                        .Phone = txtPhoneNumber.Text
                                                        }

    If Not String.IsNullOrEmpty(otherReason) Then updatePersonnel.RemovalReasonText = otherReason

    Return _ccsClient.AccountManagement.SubmitPersonnelAsync(updatePersonnel, Threading.CancellationToken.None)
  End Function

End Class
