Imports Microsoft.Extensions.DependencyInjection
Imports Serilog
Imports VALLANOR.CCS.Client.DeviceRegistration

Partial Public Class frmCentreDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CentreDetails columns shown in text boxes. Columns an older database lacks are left out.
    ''' </summary>
    Private Function TextColumns() As Dictionary(Of String, Control)
        Return New Dictionary(Of String, Control) From {
            {"Name", txtCentreName}, {"Street", txtAddress1}, {"Phone", txtPhone}, {"Mobile", txtMobile}, {"Fax", txtFax},
            {"ABN", txtABN}, {"Website", txtWebsite}, {"GroupCode", txtGroup}, {"YearWeek", txtCurrentWeek},
            {"CentreDetailsGUID", txtCentreGuid}, {"OpeningTime", txtOpeningTime}, {"ClosingTime", txtClosingTime},
            {"ServiceID", txtServiceID}, {"ServiceType", txtServiceType}, {"CCSProviderId", txtCCSProviderId},
            {"CCMSLogonID", txtCCMSUserName}, {"CCMSPassword", txtCCMSPassword}, {"CCMSOrganisationID", txtOrganizationID},
            {"CCMSPayeeID", txtPayeeID}, {"CCMSPayeeUsername", txtPayeeName}, {"CCMSPayeePassword", txtPayeePassword},
            {"CCBApprovalIDLDC", txtLDCApprID}, {"EmailAddress", txtEmailAddress}, {"EmailAddressName", txtEmailAddressName},
            {"EmailForAccountsDept", txtEmailForAccountsDept}, {"ProxyUserName", txtProxyUserName}, {"ProxyUserPassword", txtProxyPassword},
            {"SignatoryName", txtSignatoryName}, {"SignatoryPosition", txtSignatoryPosition},
            {"KMKioskDigitalKey", txtKMKioskDigitalKey}, {"OnlineEnrolmentsDitigalKey", txtOnlineEnrolmentsDitigalKey},
            {"BPayBillerCode", txtBPayCode}, {"BPayCustomerPrefix", txtBPayCustPrefix},
            {"QKFSClientKey", txtQldClientKey}, {"QKFSSecretKey", txtQldSecretKey}, {"QKFSAgreementNumber", txtQldAgreementNumber},
            {"QKFSBeneficiaryAccountNumber", txtQldBeneficiaryAccountNumber}, {"QKFSProgramType", txtQldProgramType}, {"NSWSEID", txtNSWSEID},
            {"EziDebitCustomerId", txtEziCustomerId}, {"EziDebitCustomerReference", txtEziReference},
            {"KFundingYearlyAmount", txtKFundingYearlyAmount}, {"KFundingWeeksPerYear", txtKFundingWeeksPerYear},
            {"KFundingDaysPerWeek", txtKFundingDaysPerWeek}, {"KFundingAmountAllocatedPerSession", txtKFundingAmountAllocatedPerSession},
            {"KFundingAmountAllocatedPerWeek", txtKFundingAmountAllocatedPerWeek},
            {"GridColumnRatio", txtGridColumnRatio}, {"MaxNumberOfChildren", txtMaxNumberOfChildren}}
    End Function

    Private Function CheckColumns() As Dictionary(Of String, CheckBox)
        Return New Dictionary(Of String, CheckBox) From {
            {"UseBirthdayReminders", chkUseBirthdayReminders}, {"UseImmunisationReminders", chkUseImmunisationReminders},
            {"UseFamilyReminders", chkUseFamilyReminders}, {"UseTransportOption", chkUseTransport}, {"ShowCCSToolBar", chkDisplayCCSToolBar},
            {"EstimateCCS", chkEstimateCCS}, {"EnableInclusionSupport", chkEnableInclusionSupport},
            {"IncludeSignatureOnReports", chkIncludeSignatureOnReports}, {"UseDordaNiaFromAddress", chkUseKMAddress},
            {"KFundingScheme", chkKFundingScheme}}
    End Function

    ''' <summary>
    ''' Options kept in CentreSettings rather than in the CentreDetails row.
    ''' </summary>
    Private Function SettingChecks() As Dictionary(Of String, CheckBox)
        Return New Dictionary(Of String, CheckBox) From {
            {KMConstants.CentreSettingsKeys.BCPPaymentsEnabled, chkBCPSupport}, {KMConstants.CentreSettingsKeys.KindyHubEnabled, chkKindyHub},
            {KMConstants.CentreSettingsKeys.EarlyWorksEnabled, chkEarlyWorks},
            {KMConstants.CentreSettingsKeys.YearWeekOptionForPaymentGateways, chkYearWeekOptionForPaymentGateways},
            {KMConstants.CentreSettingsKeys.DisplayStateFunding, chkDisplayStateFunding},
            {KMConstants.CentreSettingsKeys.EnableThirdPartyPayments, chkEnableThirdPartyPayments}}
    End Function

    Private Sub LoadFormData()
        ds = New DataSet()
        dt = Vars.gblDBConnector.GetDataTable("Select * from CentreDetails")
        dt.TableName = "CentreDetails"
        ds.Tables.Add(dt)
        If dt.Rows.Count = 0 Then Return
        curr_row = dt.Rows(0)

        For Each field In TextColumns()
            If dt.Columns.Contains(field.Key) Then field.Value.Text = $"{curr_row(field.Key)}"
        Next
        For Each field In CheckColumns()
            If dt.Columns.Contains(field.Key) Then field.Value.Checked = BoolCheck(curr_row(field.Key))
        Next
        cmbCentreType.SelectedIndex = If(NumCheck(curr_row("TypeOfCentre")) < cmbCentreType.Items.Count, CInt(NumCheck(curr_row("TypeOfCentre"))), -1)
        Dim suburb = Vars.GetSuburbByGuid($"{curr_row("SuburbGuid")}")
        If suburb IsNot Nothing Then txtSuburb.Text = $"{suburb("Name")}"
        UpdateStatePostCode()
        txtSupportExpiryDate.Text = DateText(curr_row("SupportExpiryDate"))
        txtKioskExpiryDate.Text = DateText(curr_row("KioskExpiryDate"))
        lblDatabaseVersion.Text = $"Database Version: {curr_row("DatabaseVersion")}"
        LoadImage(pbFamilyStatement, curr_row("StatementLogoPath"))
        LoadImage(pbLoginScreen, curr_row("LogonImagePath"))
        LoadImage(pbSignature, curr_row("SigPath"))

        Dim settings = CentreSettingsManager.GetAll(True)
        For Each setting In SettingChecks()
            setting.Value.Checked = BoolCheck(settings.GetOrDefault(setting.Key, False))
        Next
        ' A BCP setting not yet stored reads as on where the fees use it.
        chkBCPSupport.Checked = CentreSettingsHelper.IsBCPSupportEnabled()
        txtCCSStartWeek.Text = $"{settings.GetOrDefault(KMConstants.CentreSettingsKeys.CCSStartWeek, "")}"
        txtWeeksUploadedOnlineBookings.Text = $"{settings.GetOrDefault("WeeksToUploadOnlineBookings", "")}"

        trainingModeActivated = My.Settings.KM_KioskTrainingModeActivated
        chkTrainingMode.Checked = trainingModeActivated
        chkCCSTestEnvironment.Checked = My.Settings.KM_CCS_IsTestEnvironment
        chkEnableVerboseLog.Checked = My.Settings.KM_EnableVerboseLog
        ShowDeviceRegistration()

        MyUserEmailSettingsCentre = New clsUserDefaults(KMConstants.MailServiceTypes.SMTP_CLIENT)
        MyUserEmailSettingsSendGrid = New clsUserDefaults(KMConstants.MailServiceTypes.SEND_GRID_API)
        LoadMailType($"{curr_row("EmailDefaultSettings")}")
        LoadPaymentTypes($"{curr_row("PaymentGatewayType")}")
        LoadComplete = True
    End Sub

    Private Shared Function DateText(value As Object) As String
        Return If(IsDate(value) AndAlso CDate(value) > Date.MinValue, CDate(value).ToShortDateString(), "")
    End Function

    Private Shared Sub LoadImage(picture As PictureBox, path As Object)
        If Not IO.File.Exists($"{path}") Then Return
        picture.Load($"{path}")
        picture.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    Private Sub ShowDeviceRegistration()
        lblCCSDeviceRegStatus.Text = clsCentreDetails.CCSDeviceRegistrationStatus
        lblCCSDeviceOrgId.Text = clsCentreDetails.CCSPRODAOrgId
        lblCCSDeviceName.Text = clsCentreDetails.CCSDeviceName
        lblCCSDeviceKeyExpiry.Text = DateText(clsCentreDetails.CCSDeviceKeyExpiryOn)
        lblCCSDeviceExpiryOn.Text = DateText(clsCentreDetails.CCSDeviceExpiryOn)
        lblCCSPRODADeviceLastestUpdate.Text = If(clsCentreDetails.CCSPRODADeviceUpdatedOn.HasValue, DateText(clsCentreDetails.CCSPRODADeviceUpdatedOn.Value), "")
    End Sub

    Private Function ValidateFormData() As Boolean
        Dim messages As New List(Of String)
        If String.IsNullOrWhiteSpace(txtCentreName.Text) Then messages.Add(" - Centre name is required.")
        If Not clsYearWeekDates.ValidateYearWeek(txtCurrentWeek.Text) Then messages.Add(" - Current week is not a valid year week.")
        If cmbCentreType.SelectedIndex < 0 Then messages.Add(" - Centre type is required.")
        If txtGridColumnRatio.Text.Trim() <> "" AndAlso Not IsNumeric(txtGridColumnRatio.Text) Then messages.Add(" - Grid column ratio must be a number.")
        If txtMaxNumberOfChildren.Text.Trim() <> "" AndAlso Not IsNumeric(txtMaxNumberOfChildren.Text) Then messages.Add(" - Max number of children must be a number.")

        If messages.Count > 0 Then
            MessageBox.Show($"Please check the messages below:{Environment.NewLine}{String.Join(Environment.NewLine, messages)}")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes what the form shows to the CentreDetails row and the centre's settings, and reloads
    ''' the centre details the program runs with.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Try
            For Each field In TextColumns()
                If Not dt.Columns.Contains(field.Key) Then Continue For
                Dim text = field.Value.Text.Trim()
                curr_row(field.Key) = If(text = "" AndAlso dt.Columns(field.Key).DataType IsNot GetType(String), DBNull.Value, CObj(text))
            Next
            For Each field In CheckColumns()
                If dt.Columns.Contains(field.Key) Then curr_row(field.Key) = field.Value.Checked
            Next
            curr_row("TypeOfCentre") = cmbCentreType.SelectedIndex
            Dim suburb = Vars.GetSuburbRowByName(txtSuburb.Text)
            curr_row("SuburbGuid") = If(suburb Is Nothing, DBNull.Value, suburb("ClassificationsGuid"))
            curr_row("EmailDefaultSettings") = FormUtils.GetCheckedRadioButtonTagValue(Of String)(pnMailTypes, $"{curr_row("EmailDefaultSettings")}")
            SaveToDB()

            For Each setting In SettingChecks()
                CentreSettingsManager.SaveValue(setting.Key, setting.Value.Checked)
            Next
            CentreSettingsManager.SaveValue(KMConstants.CentreSettingsKeys.CCSStartWeek, txtCCSStartWeek.Text.Trim())
            If IsNumeric(txtWeeksUploadedOnlineBookings.Text) Then CentreSettingsManager.SaveValue("WeeksToUploadOnlineBookings", CInt(txtWeeksUploadedOnlineBookings.Text))

            SavePaymentGatewaySettings()
            SaveMailSettings()
            Return True
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
            Return False
        End Try
    End Function

    Private Async Sub btnCCSRegisterDevice_Click(sender As Object, e As EventArgs) Handles btnCCSRegisterDevice.Click
        If Not {txtCCSDeviceOrgId, txtCCSDeviceName, txtCCSDeviceActivationCode}.All(Function(c) c.Text.Trim() <> "") Then
            MessageBox.Show("The PRODA Org ID, device name and activation code are required.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Await ChangeDevice(Function(service) service.RegisterDeviceAsync(New RegistrationDevicePayload With {
                                                                               .PRODAOrgId = txtCCSDeviceOrgId.Text.Trim(),
                                                                               .DeviceName = txtCCSDeviceName.Text.Trim(),
                                                                               .DeviceActivationCode = txtCCSDeviceActivationCode.Text.Trim()}))
    End Sub

    Private Async Sub btnCCSRefreshDevice_Click(sender As Object, e As EventArgs) Handles btnCCSRefreshDevice.Click
        Await ChangeDevice(Function(service) service.RefreshDeviceAccessAsync())
    End Sub

    ''' <summary>
    ''' Registers or refreshes the PRODA device; an activated device is kept as the centre's device.
    ''' </summary>
    Private Async Function ChangeDevice(action As Func(Of ICCSDeviceManagementService, Task(Of RegistrationDeviceResult))) As Task
        btnCCSRegisterDevice.Enabled = False
        btnCCSRefreshDevice.Enabled = False
        lblCCSRegistrationResponse.Text = "Contacting PRODA..."
        Try
            Dim result = Await action(Bootstrap.ServiceProvider.GetService(Of ICCSDeviceManagementService)())
            If result.IsDeviceActivated Then
                DeviceManager = New CCSDeviceManager()
                DeviceManager.SaveDeviceRegistration(result)
                DeviceManager.UpdateCentreDetailsProperties(result)
                ' The form's copy of the row takes the new registration, so saving the form keeps it.
                Dim saved = Vars.gblDBConnector.GetDataTable("Select * from CentreDetails").Rows(0)
                For Each column In {"CCSDeviceRegistrationStatus", "CCSDeviceName", "CCSDeviceExpiryOn", "CCSDeviceKeyExpiryOn", "CCSPRODAOrgId", "CCSRSAPrivateKeyXML", "CCSPRODADeviceUpdatedOn"}
                    curr_row(column) = saved(column)
                Next
                ShowDeviceRegistration()
                lblCCSRegistrationResponse.Text = "Device is active."
            Else
                Log.Logger.Warning("CCS device not activated: {@Payload}", result)
                lblCCSRegistrationResponse.Text = $"Device not activated. {String.Join(" ", result.Errors.Select(Function(er) $"{er.Code} {er.Message}"))}"
            End If
        Catch ex As Exception
            lblCCSRegistrationResponse.Text = ""
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            btnCCSRegisterDevice.Enabled = True
            btnCCSRefreshDevice.Enabled = True
        End Try
    End Function

    Private Sub chkTrainingMode_Click(sender As Object, e As EventArgs) Handles chkTrainingMode.Click
        Dim action As String = If(chkTrainingMode.Checked, "switch on", "switch off")
        If Me.ShowConfirm($"Do you like to {action} the Training Mode?", "Confirmation") <> DialogResult.Yes Then
            chkTrainingMode.Checked = trainingModeActivated
            Return
        End If
        trainingModeActivated = chkTrainingMode.Checked
        My.Settings.KM_KioskTrainingModeActivated = trainingModeActivated
        My.Settings.Save()
        ' The payment gateways take the sandbox flag from the setting when they are registered.
        Bootstrap.RegisterPaymentGateways()
    End Sub

    Private Sub chkEnableVerboseLog_Click(sender As Object, e As EventArgs) Handles chkEnableVerboseLog.Click
        My.Settings.KM_EnableVerboseLog = chkEnableVerboseLog.Checked
        My.Settings.Save()
        MessageBox.Show("The log level changes the next time DordaNia starts.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnCustomerPaymentUpload_Click(sender As Object, e As EventArgs) Handles btnCustomerPaymentUpload.Click
        If ValidadeCustomerPaymentDetails() Then UpdateEziDebitBankDetails()
    End Sub

    Private Async Sub btnClearOnlineData_Click(sender As Object, e As EventArgs) Handles btnClearOnlineData.Click
        If Me.ShowConfirm("Do you like to clear the centre's online data?", "Confirmation") <> DialogResult.Yes Then Return
        Try
            bookManager = New KmApi.OnlineBookingsManager()
            Dim response = Await bookManager.ClearCentreData()
            MessageBox.Show($"Online data cleared. {response}", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Sub butClear_Click(sender As Object, e As EventArgs) Handles butClear.Click
        For Each box In {txtKFundingYearlyAmount, txtKFundingWeeksPerYear, txtKFundingDaysPerWeek, txtKFundingAmountAllocatedPerSession, txtKFundingAmountAllocatedPerWeek}
            box.Text = ""
        Next
    End Sub

    Private Sub butCopyGuid_Click(sender As Object, e As EventArgs) Handles butCopyGuid.Click
        If txtCentreGuid.Text <> "" Then Clipboard.SetText(txtCentreGuid.Text)
    End Sub

    Private Sub butCreateNewGuid_Click(sender As Object, e As EventArgs) Handles butCreateNewGuid.Click
        If Me.ShowConfirm("Do you like to give the centre a new Guid? It is kept when the centre details are saved.", "Confirmation") = DialogResult.Yes Then
            txtCentreGuid.Text = Guid.NewGuid().ToString()
        End If
    End Sub

    Private Sub lnkShowPasswordProxy_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkShowPasswordProxy.LinkClicked
        ShowPassword(txtProxyPassword)
    End Sub

    Private Sub lnkShowPassword_Email_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkShowPassword_Email.LinkClicked
        ShowPassword(txtEmailPassword)
    End Sub

    ''' <summary>
    ''' Shows the password for three seconds.
    ''' </summary>
    Private Sub ShowPassword(box As TextBox)
        box.UseSystemPasswordChar = False
        Dim timer As New Timer With {.Interval = 3000}
        AddHandler timer.Tick, Sub()
                                   box.UseSystemPasswordChar = True
                                   timer.Dispose()
                               End Sub
        timer.Start()
    End Sub

End Class
