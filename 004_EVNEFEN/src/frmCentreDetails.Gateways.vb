' Handles the centre-details form's events: saving the bound centre record, picking or clearing
' logo images, setting the background colour, and configuring payment gateways and mail services.
' Logo paths are written into curr_row and only reach the database when SaveToDB pushes ds through
' a data adapter. The background colour, the test-environment switch, the gateway settings and the
' mail settings are each stored on their own, without going through ds. After each save, the
' cached clsCentreDetails values and the Bootstrap registrations are refreshed so the rest of the
' program sees the new values.
Imports System.ComponentModel
Imports System.DirectoryServices.ActiveDirectory
Imports System.Runtime.CompilerServices
Imports DordaNia.Infrastructure.Email
Imports Newtonsoft.Json
Imports Serilog
Imports System.Security.Policy
Imports System.Windows.Threading

Partial Public Class frmCentreDetails
    Inherits System.Windows.Forms.Form

    Private Sub SaveToDB()
        Vars.gblDBConnector.GetDataAdapter()

        ' Builds an adapter over the whole CentreDetails table so that Update can write back
        ' whatever rows in ds were added, changed or deleted.
        Dim cn As IDbConnection = Vars.gblDBConnector.GetDBConnection
        Dim da As IDataAdapter = Vars.gblDBConnector.BuildDataAdapter(cn, "Select * from CentreDetails", "CentreDetails")
        da.Update(ds)

        ' Reloads the cached centre details after the write, so other parts of the program read
        ' the values just saved.
        clsCentreDetails.RefreshCentreDetails()
    End Sub

    Private Sub SetTypeOfCare(dr As DataRow)

    End Sub

    ''' <summary>
    ''' Returns True only when validation passes and SaveFormData also succeeds. A failed validation
    ''' returns early, so nothing is saved.
    ''' </summary>
    Private Function Save() As Boolean
        If Not ValidateFormData() Then
            Return False
        End If
        If SaveFormData() Then
            Return True
        End If

        Return False
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The form closes only after a successful save, so a validation or save failure leaves it
        ' open for correction.
        If Save Then
            Close()
        End If
    End Sub

    Private Sub txtSuburb_Leave(sender As Object, e As EventArgs) Handles txtSuburb.Leave
        UpdateStatePostCode()
    End Sub

    ''' <summary>
    ''' Looks up the suburb after trimming and upper-casing it. On a match, the state and postcode
    ''' are filled from Text1 and Text2 and locked. With no match, both fields are unlocked for
    ''' manual entry and keep whatever they already held.
    ''' </summary>
    Private Sub UpdateStatePostCode()
        Dim dr As DataRow = Vars.GetSuburbRowByName(UCase(Trim(txtSuburb.Text)))
        If dr IsNot Nothing Then
            txtState.Text = dr("Text1").ToString()
            txtPostCode.Text = dr("Text2").ToString()

            txtState.ReadOnly = True
            txtPostCode.ReadOnly = True
        Else
            txtState.ReadOnly = False
            txtPostCode.ReadOnly = False
        End If
    End Sub

    Private Sub btnLogoFamilyStatement_Click(sender As Object, e As EventArgs) Handles btnLogoFamilyStatement.Click
        Dim theDialog As OpenFileDialog = New OpenFileDialog()
        theDialog.Filter = "Image Files|*.gif;*.jpg;*.png"
        theDialog.FilterIndex = 0
        theDialog.CheckFileExists = True
        If theDialog.ShowDialog() = DialogResult.OK Then
            Try
                ' PictureBox.Load sets ImageLocation to the chosen file, so the row stores the
                ' file path, not the image bytes.
                pbFamilyStatement.Load(theDialog.FileName)
                pbFamilyStatement.SizeMode = PictureBoxSizeMode.StretchImage

                ' curr_row may be Nothing when no record is loaded; then only the preview changes.
                ' If Load throws, the row is left untouched.
                If Not curr_row Is Nothing Then
                    curr_row("StatementLogoPath") = pbFamilyStatement.ImageLocation
                End If
            Catch Ex As Exception
            End Try
        End If
        theDialog.Dispose()
    End Sub

    Private Sub btnLogoLogin_Click(sender As Object, e As EventArgs) Handles btnLogoLogin.Click
        Dim theDialog As OpenFileDialog = New OpenFileDialog()
        theDialog.CheckFileExists = True
        theDialog.Filter = "Image Files|*.gif;*.jpg;*.png"
        theDialog.FilterIndex = 0
        If theDialog.ShowDialog() = DialogResult.OK Then
            Try
                ' Same flow as the statement logo: the path in ImageLocation goes into the
                ' LogonImagePath column of the current row.
                pbLoginScreen.Load(theDialog.FileName)
                pbLoginScreen.SizeMode = PictureBoxSizeMode.StretchImage
                If Not curr_row Is Nothing Then
                    curr_row("LogonImagePath") = pbLoginScreen.ImageLocation
                End If
            Catch Ex As Exception
            End Try
        End If

        theDialog.Dispose()
    End Sub

    Private Sub btnLogoSignature_Click(sender As Object, e As EventArgs) Handles btnLogoSignature.Click
        Dim theDialog As OpenFileDialog = New OpenFileDialog()
        theDialog.CheckFileExists = True
        theDialog.Filter = "Image Files|*.gif;*.jpg;*.png"
        theDialog.FilterIndex = 0
        If theDialog.ShowDialog() = DialogResult.OK Then
            Try
                ' Same flow again, this time for the SigPath column.
                pbSignature.Load(theDialog.FileName)
                pbSignature.SizeMode = PictureBoxSizeMode.StretchImage
                If Not curr_row Is Nothing Then
                    curr_row("SigPath") = pbSignature.ImageLocation
                End If
            Catch Ex As Exception
            End Try
        End If
        theDialog.Dispose()
    End Sub

    Private Sub btnBackgroundColor_Click(sender As Object, e As EventArgs) Handles btnBackgroundColor.Click
        Dim theDialog As ColorDialog = New ColorDialog()

        If theDialog.ShowDialog() = DialogResult.OK Then
            Dim theColour As Color = theDialog.Color

            ' Unlike the image paths, the colour is written straight to the database here instead
            ' of waiting for Save.
            Dim cn As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
            Try
                ' ToArgb packs alpha, red, green and blue into one signed 32-bit integer; for
                ' example, opaque white gives -1. The update has no WHERE clause, so every
                ' CentreDetails row gets the value.
                Dim BackGroundColourCode = theColour.ToArgb
                Dim sql As String = "update CentreDetails Set BackGroundColourCode = " & BackGroundColourCode
                Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, cn)

                cn.Open()
                cmd.ExecuteNonQuery()
                cn.Close()
                ' Setting cn to Nothing after a successful close lets the Finally block skip a
                ' second Close. On an exception, cn is still set, so Finally closes it.
                cn = Nothing

                ' Updates the cached colour before the MDI parent repaints, so SetBackColor picks
                ' up the new value.
                clsCentreDetails.BackGroundColour = BackGroundColourCode
                frmMDIParent.SetBackColor()

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                If Not cn Is Nothing Then
                    cn.Close()
                End If
            End Try
        End If
        theDialog.Dispose()
    End Sub

    Private Sub btnClearLogoFamilyStatement_Click(sender As Object, e As EventArgs) Handles btnClearLogoFamilyStatement.Click
        ' The cleared ImageLocation is copied into the row, so the next save no longer carries the
        ' old path.
        pbFamilyStatement.ImageLocation = Nothing
        If Not curr_row Is Nothing Then
            curr_row("StatementLogoPath") = pbFamilyStatement.ImageLocation
        End If
    End Sub

    Private Sub btnClearLogoLogin_Click(sender As Object, e As EventArgs) Handles btnClearLogoLogin.Click
        pbLoginScreen.ImageLocation = Nothing
        If Not curr_row Is Nothing Then
            curr_row("LogonImagePath") = pbLoginScreen.ImageLocation
        End If
    End Sub

    Private Sub btnClearLogoSignature_Click(sender As Object, e As EventArgs) Handles btnClearLogoSignature.Click
        pbSignature.ImageLocation = Nothing
        If Not curr_row Is Nothing Then
            curr_row("SigPath") = pbSignature.ImageLocation
        End If
    End Sub

    Private Sub butCalculator_Click(sender As Object, e As EventArgs) Handles butCalculator.Click
        Try
            ' Per-session amount is the yearly amount divided by weeks per year, then halved. For
            ' example, 10400 over 52 weeks gives 200 per week and 100 per session. Any exception
            ' from the checks or the division is reported as a non-numeric entry.
            txtKFundingAmountAllocatedPerSession.Text = CStr((((DecCheck(txtKFundingYearlyAmount.Text) / NumCheck(txtKFundingWeeksPerYear.Text)) / 2)))
            txtKFundingAmountAllocatedPerWeek.Text = CStr((DecCheck(txtKFundingYearlyAmount.Text) / NumCheck(txtKFundingWeeksPerYear.Text)))
        Catch ex As Exception
            MsgBox("All Entries Have To be Numeric", MsgBoxStyle.OkOnly, "Invalid Entry - Sam")
        End Try
    End Sub

    Private Sub frmCentreDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captures the dispatcher of the thread that loads the form, before LoadFormData runs.
        dispUI = Dispatcher.CurrentDispatcher
        LoadFormData()
    End Sub


    Private Sub rbBankAccount_Click(sender As Object, e As EventArgs) Handles rbBankAccount.Click
        ' The two groups are driven from the same Checked value, so exactly one of bank or card
        ' details is shown after the click.
        gbCCDetails.Visible = Not rbBankAccount.Checked
        gbBankDetails.Visible = rbBankAccount.Checked
    End Sub

    Private Sub rbCreditCard_Click(sender As Object, e As EventArgs) Handles rbCreditCard.Click
        gbBankDetails.Visible = Not rbCreditCard.Checked
        gbCCDetails.Visible = rbCreditCard.Checked
    End Sub

    ''' <summary>
    ''' Sends either bank-account or credit-card details for the centre's EziDebit customer id,
    ''' depending on which radio is checked. Each outcome goes to the status label. If neither radio
    ''' is checked, no call is made.
    ''' </summary>
    Private Function UpdateEziDebitBankDetails() As Boolean
        UpdateEziDebitStatusMessage("Uploading the payment details...")

        Dim svc As New EziPaymentsV3_5Demo.PCIService("https://api.ezidebit.com.au/v3-5/pci")
        If rbBankAccount.Checked Then
            Try
                ' The last argument combines the logged-in user's first and last names. Error 0
                ' means success; any other value shows the service's ErrorMessage.
                Dim result = svc.EditCustomerBankAccount("YOUR-EZIDEBIT-DIGITAL-KEY", clsCentreDetails.EziDebitCustomerId, Nothing, txtBankAccName.Text, txtBSB.Text, txtBankAccNo.Text, "YES", $"{clsCentreDetails.KMLoginFirstName} {clsCentreDetails.KMLoginLastName}")

                If result.Error = 0 Then
                    UpdateEziDebitStatusMessage("Bank details updated", Color.DarkGreen)
                Else
                    UpdateEziDebitStatusMessage(result.ErrorMessage, Color.DarkRed)
                End If
            Catch ex As Exception
                UpdateEziDebitStatusMessage(ex.Message, Color.DarkRed)
            End Try
        ElseIf rbCreditCard.Checked Then
            Try
                ' Spaces are stripped from the card number. CInt on non-numeric expiry fields
                ' throws, and the Catch shows that message in the status label.
                Dim result As EziPaymentsV3_5Demo.EziResponseOfstring =
                        svc.EditCustomerCreditCard("YOUR-EZIDEBIT-DIGITAL-KEY", clsCentreDetails.EziDebitCustomerId, Nothing, txtCCName.Text, txtCCNo.Text.Replace(" ", ""), CInt(txtCCExpiryYear.Text), CInt(txtCCExpiryMonth.Text), "YES", $"{clsCentreDetails.KMLoginFirstName} {clsCentreDetails.KMLoginLastName}")

                If result.Error = 0 Then
                    UpdateEziDebitStatusMessage("Credit card details updated", Color.DarkGreen)
                Else
                    UpdateEziDebitStatusMessage(result.ErrorMessage, Color.DarkRed)
                End If
            Catch ex As Exception
                UpdateEziDebitStatusMessage(ex.Message, Color.DarkRed)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Collects every problem before showing one combined message box, so the user sees all missing
    ''' fields at once. Returns True only when no message was added.
    ''' </summary>
    Private Function ValidadeCustomerPaymentDetails() As Boolean
        Dim messages = New List(Of String)()
        If rbBankAccount.Checked Then
            If String.IsNullOrEmpty(txtBankAccName.Text) Then
                messages.Add(" - Bank account name is required.")
            End If
            If String.IsNullOrEmpty(txtBSB.Text) Then
                messages.Add(" - Bank account BSB is required.")
            End If
            If String.IsNullOrEmpty(txtBankAccNo.Text) Then
                messages.Add(" - Bank account number is required.")
            End If
        ElseIf rbCreditCard.Checked Then
            If String.IsNullOrEmpty(txtCCName.Text) Then
                messages.Add(" - Card name is required.")
            End If

            If String.IsNullOrEmpty(txtCCNo.Text) Then
                messages.Add(" - Card number is required.")
            ElseIf txtCCNo.Text.Replace(" ", "").Length <> 16 Then
                messages.Add(" - Card number invalid.")
            End If

            If String.IsNullOrEmpty(txtCCExpiryMonth.Text) Then
                messages.Add(" - Card expiry month is required.")
            End If
            If String.IsNullOrEmpty(txtCCExpiryYear.Text) Then
                messages.Add(" - Card expiry year is required.")
            ElseIf txtCCExpiryYear.Text.Replace(" ", "").Length <> 4 Then
                messages.Add(" - Card expiry year invalid.")
            End If
        Else
            ' Reached when neither payment radio is checked.
            messages.Add(" - Selected the payment method.")
        End If

        If messages.Count > 0 Then
            MessageBox.Show($"Please check the messages below:{Environment.NewLine}{String.Join(Environment.NewLine, messages)}")
            Return False
        End If

        Return True
    End Function

    Private Sub UpdateEziDebitStatusMessage(text As String)
        ' Defaults the status text colour to black for progress messages.
        UpdateEziDebitStatusMessage(text, Color.Black)
    End Sub

    ''' <summary>
    ''' Invoke is synchronous, so the caller waits until the UI thread has run the action
    ''' (Control.Invoke: Mono's message loop runs no WPF Dispatcher).
    ''' </summary>
    Private Sub UpdateEziDebitStatusMessage(text As String, [color] As Color)
        ' Control.Invoke also works when already on the UI thread, running the lambda straight
        ' away, so callers on any thread can use this.
        Me.Invoke(New MethodInvoker(Sub()
                                     lblEziDebitStatus.Text = text
                                     lblEziDebitStatus.ForeColor = [color]
                                 End Sub))
    End Sub

    Private Sub chkCCSTestEnvironment_Click(sender As Object, e As EventArgs) Handles chkCCSTestEnvironment.Click
        ' Checked already holds the state produced by the click when this handler runs.
        Dim action As String = If(chkCCSTestEnvironment.Checked, "switch off", "switch on")
        Dim confirmResult = Me.ShowConfirm($"Do you like to {action} the CCS Test Environment?", "Confirmation")
        If confirmResult = DialogResult.Yes Then
            ' On Yes, the current Checked value is persisted to user settings and saved before the
            ' restart.
            My.Settings.KM_CCS_IsTestEnvironment = chkCCSTestEnvironment.Checked
            My.Settings.Save()

            MessageBox.Show("DordaNia needs to be restarted.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Utils.Restart()
        Else
            ' On No, the box is reset from the stored setting, undoing the click.
            chkCCSTestEnvironment.Checked = My.Settings.KM_CCS_IsTestEnvironment
        End If
    End Sub

    ''' <summary>
    ''' Copies the stored centre SMTP profile into the shared SMTP fields. The SSL flag is stored as
    ''' the string "True" or "False".
    ''' </summary>
    Private Sub rbEmailOptionUseCentre_Click(sender As Object, e As EventArgs)

        txtSMTPServer.Text = MyUserEmailSettingsCentre.propUserOption1
        txtSMTPPort.Text = MyUserEmailSettingsCentre.propUserOption2
        chkSSL.Checked = (MyUserEmailSettingsCentre.propUserOption3 = "True")
        txtEmailUserName.Text = MyUserEmailSettingsCentre.propUserOption4
        txtEmailPassword.Text = MyUserEmailSettingsCentre.propUserOption5

    End Sub

    ''' <summary>
    ''' Same field mapping as the centre profile, filled from the MailJet settings object.
    ''' </summary>
    Private Sub rbEmailOptionUseMailJet_Click(sender As Object, e As EventArgs)

        txtSMTPServer.Text = MyUserEmailSettingsMailJet.propUserOption1
        txtSMTPPort.Text = MyUserEmailSettingsMailJet.propUserOption2
        chkSSL.Checked = (MyUserEmailSettingsMailJet.propUserOption3 = "True")
        txtEmailUserName.Text = MyUserEmailSettingsMailJet.propUserOption4
        txtEmailPassword.Text = MyUserEmailSettingsMailJet.propUserOption5

    End Sub

    ''' <summary>
    ''' Same field mapping, filled from the SendGrid settings object.
    ''' </summary>
    Private Sub rbEmailOptionUseSendGrid_Click(sender As Object, e As EventArgs)

        txtSMTPServer.Text = MyUserEmailSettingsSendGrid.propUserOption1
        txtSMTPPort.Text = MyUserEmailSettingsSendGrid.propUserOption2
        chkSSL.Checked = (MyUserEmailSettingsSendGrid.propUserOption3 = "True")
        txtEmailUserName.Text = MyUserEmailSettingsSendGrid.propUserOption4
        txtEmailPassword.Text = MyUserEmailSettingsSendGrid.propUserOption5
    End Sub

    Private Sub btnSendTestEmail_Click(sender As Object, e As EventArgs) Handles btnSendTestEmail.Click
        Try
            ' Saves first so the test form works from the stored settings. The test form opens
            ' whether or not Save returns True.
            Save()
            Dim frm As New frmTestMail
            frm.ShowDialog()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    ''' <summary>
    ''' Hides all three gateway panels, then shows only the one matching the type and loads its
    ''' stored settings. An unrecognised or Nothing type checks the disabled radio and leaves every
    ''' panel hidden.
    ''' </summary>
    Private Sub LoadPaymentTypes(paymentType As String)
        gboxEziDebit.Visible = False
        gboxEzyPay.Visible = False
        gboxChildcareEasyPay.Visible = False

        Select Case paymentType
            Case "ezidebit"
                rbtnPayTypeEziDebit.Checked = True
                gboxEziDebit.Visible = True
                LoadEziDebitSettings()
                Exit Select
            Case "ezypay"
                rbtnPayTypeEzyPay.Checked = True
                gboxEzyPay.Visible = True
                LoadEzyPaySettings()
                Exit Select
            Case "childcare-easypay"
                rbtnPayTypeChildcareEasyPay.Checked = True
                gboxChildcareEasyPay.Visible = True
                LoadChildcareEasyPaySettings()
                Exit Select
            Case Else
                rbtnPayTypeDisabled.Checked = True
        End Select
    End Sub

    Private Sub LoadEziDebitSettings()

        ' When no digitalkey row exists, FirstOrDefault yields Nothing and the interpolation turns
        ' that into an empty string, which clears the box.
        Dim table = Vars.gblDBConnector.GetDataTable($"Select * From PaymentGatewaySettings Where GatewayType = '{"ezidebit"}'")
        Dim digitalKey = $"{table.Select($"SettingKey = '{"digitalkey"}'").FirstOrDefault()?("SettingValue")}"
        txtEziDebitKey.Text = digitalKey
    End Sub

    Private Sub LoadChildcareEasyPaySettings()

        Dim table = Vars.gblDBConnector.GetDataTable($"Select * From PaymentGatewaySettings Where GatewayType = '{"childcare-easypay"}'")
        ' Clears the fields first, so keys missing from the table leave them blank instead of
        ' keeping values from an earlier load. Unknown keys are ignored.
        txtChildcareEzyPayUsername.Text = ""
        txtChildcareEzyPayPassword.Text = ""
        txtChildcareEzyPayApikey.Text = ""
        For Each row As DataRow In table.Rows
            Dim key = $"{row("SettingKey")}"
            Dim val = row("SettingValue")
            Select Case key
                Case "username" : txtChildcareEzyPayUsername.Text = val
                Case "password" : txtChildcareEzyPayPassword.Text = val
                Case "api-key" : txtChildcareEzyPayApikey.Text = val
            End Select
        Next
    End Sub

    Private Sub LoadEzyPaySettings()

        Dim table = Vars.gblDBConnector.GetDataTable($"Select * From PaymentGatewaySettings Where GatewayType = '{"ezypay"}'")
        ' Same clear-then-fill pattern as the Childcare EasyPay loader, covering the five EzyPay
        ' keys.
        txtEzyPayClientId.Text = ""
        txtEzyPayClientSecret.Text = ""
        txtEzyPayMerchantId.Text = ""
        txtEzyPayUsername.Text = ""
        txtEzyPayPassword.Text = ""
        For Each row As DataRow In table.Rows
            Dim key = $"{row("SettingKey")}"
            Dim val = row("SettingValue")
            Select Case key
                Case "client-id" : txtEzyPayClientId.Text = val
                Case "client-secret" : txtEzyPayClientSecret.Text = val
                Case "merchant-id" : txtEzyPayMerchantId.Text = val
                Case "username" : txtEzyPayUsername.Text = val
                Case "password" : txtEzyPayPassword.Text = val
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Upserts one row per setting key for the given gateway type. An existing row gets its value
    ''' replaced; a missing key gets a new row with the type and key filled in. For example, saving
    ''' five EzyPay keys when only client-id exists updates one row and adds four.
    ''' </summary>
    Private Sub SavePaymentGatewaySettings(paymentType As String, settings As IDictionary(Of String, String))
        Dim table = Vars.gblDBConnector.GetDataTable($"Select * From PaymentGatewaySettings Where GatewayType = '{paymentType}'")
        For Each setting In settings
            Dim foundRow = table.Select($"SettingKey = '{setting.Key}'").FirstOrDefault()
            If foundRow Is Nothing Then
                foundRow = table.NewRow()
                foundRow("GatewayType") = paymentType
                foundRow("SettingKey") = setting.Key
                table.Rows.Add(foundRow)
            End If
            foundRow("SettingValue") = setting.Value
        Next
        DatabaseUtils.UpdateTableData(table, "PaymentGatewaySettings", Nothing)

        ' The centre details read the EziDebit key from these settings, saved after them.
        clsCentreDetails.RefreshCentreDetails()
        ' Gateways are registered again after the refresh, so the registrations are built from the
        ' saved values.
        Bootstrap.RegisterPaymentGateways()
    End Sub

    Private Sub SavePaymentGatewaySettings()
        ' The gateway type comes from the Tag of whichever radio in pnPaymentTypes is checked.
        Dim paymentType = FormUtils.GetCheckedRadioButtonTagValue(Of String)(pnPaymentTypes, Nothing)
        ' The type is stored on CentreDetails and cached before the empty check, so choosing no
        ' gateway is still recorded.
        Vars.gblDBConnector.ExecuteNonQuery($"Update CentreDetails Set PaymentGatewayType = '{paymentType}'")
        clsCentreDetails.PaymentGatewayType = paymentType

        If String.IsNullOrEmpty(paymentType) Then Return

        Dim settings As IDictionary(Of String, String)
        Select Case paymentType
            Case "ezidebit"
                settings = New Dictionary(Of String, String) From {
                    {"digitalkey", txtEziDebitKey.Text.Trim()}
                }
                Exit Select
            Case "ezypay"
                settings = New Dictionary(Of String, String) From {
                    {"client-id", txtEzyPayClientId.Text.Trim()},
                    {"client-secret", txtEzyPayClientSecret.Text.Trim()},
                    {"merchant-id", txtEzyPayMerchantId.Text.Trim()},
                    {"password", txtEzyPayPassword.Text.Trim()},
                    {"username", txtEzyPayUsername.Text.Trim()}
                }
                Exit Select
            Case "childcare-easypay"
                settings = New Dictionary(Of String, String) From {
                    {"username", txtChildcareEzyPayUsername.Text.Trim()},
                    {"password", txtChildcareEzyPayPassword.Text.Trim()},
                    {"api-key", txtChildcareEzyPayApikey.Text.Trim()}
                }
                Exit Select
            ' An unrecognised type returns here, so SavePaymentGatewaySettings is only called with
            ' one of the three known key sets.
            Case Else
                Return
        End Select

        SavePaymentGatewaySettings(paymentType, settings)
    End Sub

    Private Sub OnPaymentTypeChanged(sender As Object, e As EventArgs) Handles rbtnPayTypeDisabled.Click, rbtnPayTypeEzyPay.Click, rbtnPayTypeEziDebit.Click, rbtnPayTypeChildcareEasyPay.Click
        ' Reloads the selected gateway's settings from the database on every click, so unsaved
        ' edits in a panel are replaced by stored values.
        Dim paymentType = FormUtils.GetCheckedRadioButtonTagValue(Of String)(pnPaymentTypes, Nothing)
        LoadPaymentTypes(paymentType)
    End Sub

    Private Sub LoadMailType(mailType As String)
        ' Hides both groups and unchecks every radio before applying the stored type. An
        ' unrecognised type ends with nothing checked and nothing shown.
        gbMailTypeSmtpServer.Visible = False
        gbMailTypeSendGrid.Visible = False

        rbtnMailTypeSendGrid.Checked = False
        rbtnMailTypeSmtp.Checked = False
        rbtnMailTypeKmMail.Checked = False

        Select Case mailType
            Case "MailService:SendGridApi"
                rbtnMailTypeSendGrid.Checked = True
                gbMailTypeSendGrid.Visible = True
                LoadMailSendGrid()
                Exit Select
            Case "MailService:Smtp"
                rbtnMailTypeSmtp.Checked = True
                gbMailTypeSmtpServer.Visible = True
                LoadMailSmtpServer()
                Exit Select
            ' This type checks its radio but shows no settings group, since it has no fields on
            ' this form.
            Case "MailServices:KmSendGridApi"
                rbtnMailTypeKmMail.Checked = True
                Exit Select
            Case Else
                Exit Select
        End Select
    End Sub

    Private Sub LoadMailSendGrid()
        ' propUserOption7 of the SendGrid settings holds the API key.
        txtSendGridApiKey.Text = MyUserEmailSettingsSendGrid.propUserOption7
    End Sub
    Private Sub LoadMailSmtpServer()
        txtSMTPServer.Text = MyUserEmailSettingsCentre.propUserOption1
        txtSMTPPort.Text = MyUserEmailSettingsCentre.propUserOption2
        ' Unlike the option click handlers, which compare the stored SSL value to "True", this
        ' reads it through BoolCheck.
        chkSSL.Checked = BoolCheck(MyUserEmailSettingsCentre.propUserOption3)
        txtEmailUserName.Text = MyUserEmailSettingsCentre.propUserOption4
        txtEmailPassword.Text = MyUserEmailSettingsCentre.propUserOption5
    End Sub

    Private Sub SaveMailSettings()
        ' Each branch compares True with a radio's Checked value, so a branch runs only when that
        ' radio is checked. With the KmMail radio checked, nothing is stored, but the services are
        ' still registered again.
        Dim selected As Boolean = True
        If selected = rbtnMailTypeSendGrid.Checked Then
            MyUserEmailSettingsSendGrid.propUserOption7 = txtSendGridApiKey.Text.Trim()
            MyUserEmailSettingsSendGrid.UpdateDefault()
        ElseIf selected = rbtnMailTypeSmtp.Checked Then
            MyUserEmailSettingsCentre.propUserOption1 = txtSMTPServer.Text
            MyUserEmailSettingsCentre.propUserOption2 = txtSMTPPort.Text
            ' SSL is stored as "True" or "False", the form the option click handlers compare
            ' against.
            MyUserEmailSettingsCentre.propUserOption3 = If(chkSSL.Checked, "True", "False")
            MyUserEmailSettingsCentre.propUserOption4 = txtEmailUserName.Text
            MyUserEmailSettingsCentre.propUserOption5 = txtEmailPassword.Text
            MyUserEmailSettingsCentre.UpdateDefault()
        End If

        Bootstrap.RegisterEmailServices()
    End Sub

    Private Sub OnMailTypeChanged(sender As Object, e As EventArgs) Handles rbtnMailTypeSendGrid.Click, rbtnMailTypeSmtp.Click, rbtnMailTypeKmMail.Click
        ' Takes the mail type from the checked radio's Tag in pnMailTypes and reloads the matching
        ' group from the stored settings objects.
        Dim mailType = FormUtils.GetCheckedRadioButtonTagValue(Of String)(pnMailTypes, Nothing)

        Me.LoadMailType(mailType)
    End Sub
End Class
