Imports System.Data.Common
Imports System.Data.OleDb
Imports Microsoft.Web.Services3
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens

Partial Public Class frmUsers
    Inherits System.Windows.Forms.Form

    Private Sub RefreshScreen_KMOptions(ByVal dr_Selected As DataRow)

        RefreshScreen_Clear()

        txtFirstname_KM.Text = dr_Selected("Firstname").ToString
        txtLastName_KM.Text = dr_Selected("Surname").ToString

        txtLoginName.Text = dr_Selected("Login").ToString
        txtLoginPassword.Text = dr_Selected("Password1").ToString

        If dr_Selected.IsNull("Supervisor") = False AndAlso CBool(dr_Selected("Supervisor")) = True Then
            chkSupervisor.Checked = True
        Else
            chkSupervisor.Checked = False
        End If

        dr = dr_Selected
    End Sub

    Private Sub RefreshScreen_CCMSDetails()

        txtCCBApprovalID.Text = SelectedCCBApprovalID

        If ds.Tables("CCMSUsers") Is Nothing = False Then
            ds.Tables.Remove("CCMSUsers")
        End If
        Dim dt As New DataTable
        Dim sSQL As String = ""

        If dt.Rows.Count = 0 Then
            sSQL = "Select * from " & "Approvals_Users" & " where CCBApprovalID = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(SelectedCCBApprovalID, "")) & "' and Lastname = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(dr("Surname").ToString) & "' and Firstname = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(dr("Firstname").ToString) & "' Order by EndDate "
        End If

        Call gblDBConnector.FillDataTable(dt, sSQL)

        dr2 = Nothing
        If dt.Rows.Count > 0 Then

            For Each row As DataRow In dt.Rows
                If StrComp(row("Lastname").ToString, dr("Surname").ToString) = 0 Then
                    dr2 = row
                    Exit For
                End If
            Next
        End If
        If IsNothing(dr2) Then
            dr2 = dt.NewRow
        End If

        dt.TableName = "CCMSUsers"
        ds.Tables.Add(dt)

        txtFirstname.Text = txtFirstname_KM.Text
        txtLastname.Text = txtLastName_KM.Text
        cmbTitle.Text = dr2("Title").ToString
        txtPhoneNumber.Text = dr2("PhoneNumber").ToString
        txtEmail.Text = dr2("EmailAddress").ToString

        txtNQAId.Text = dr2("NQAId").ToString
        cmbQualification.Text = dr2("Qualification1").ToString
        cmbQualification2.Text = dr2("Qualification2").ToString
        cmbQualification3.Text = dr2("Qualification3").ToString
        txtOtherQualification.Text = dr2("QualificationOther").ToString

        cmbPositionType.Text = dr2("PositionType").ToString
        txtPositionTitle.Text = dr2("PositionTitle").ToString
        cmbRole.Text = dr2("RoleOfContact").ToString
        lblISCurrent.Text = If(BoolCheck(dr2("IsCurrent")), "Current", "Not Current")

        If DateCheck(dr2("DateOfEffect")) > Date.MinValue Then
            txtDOE.Text = dr2("DateOfEffect")
            dtpDateOfEffect.Value = dr2("DateOfEffect")
        Else
            dtpDateOfEffect.Value = Today
            txtDOE.Text = ""
        End If
        If DateCheck(dr2("StartDate")) > Date.MinValue Then
            txtStartDate.Text = dr2("StartDate")
            dtpStartDate.Value = dr2("StartDate")
        Else
            dtpStartDate.Value = Today
            txtStartDate.Text = ""
        End If
        If DateCheck(dr2("EndDate")) > Date.MinValue Then
            txtEndDate.Text = dr2("EndDate")
            dtpEndDate.Value = dr2("EndDate")
        Else
            dtpEndDate.Value = Today
            txtEndDate.Text = ""
        End If
        If DateCheck(dr2("DateOfBirth")) > Date.MinValue Then
            txtDOB.Text = dr2("DateOfBirth")
            dtpDateOfBirth.Value = dr2("DateOfBirth")
        Else
            dtpDateOfBirth.Value = Today
            txtDOB.Text = ""
        End If
        If dr2.IsNull("IsContact") = False AndAlso CBool(dr2("IsContact")) = True Then
            chkIsContact.Checked = True
        Else
            chkIsContact.Checked = False
        End If

        If dr2.IsNull("IsKeyPersonnel") = False AndAlso CBool(dr2("IsKeyPersonnel")) = True Then
            chkKeyPerson.Checked = True
        Else
            chkKeyPerson.Checked = False
        End If

        If dr2.IsNull("IsAuthorisedPerson") = False AndAlso CBool(dr2("IsAuthorisedPerson")) = True Then
            chkAuthorisedPerson.Checked = True
        Else
            chkAuthorisedPerson.Checked = False
        End If

        txtCCMSPersonnelId.Text = dr2("CCMSPersonnelId").ToString
        txtSPPersonnelId.Text = dr2("SPPersonnelId").ToString
        cmbRelationship.Text = dr2("Relationship").ToString
        txtAddr1.Text = dr2("AddressLine1").ToString
        txtAddr2.Text = dr2("AddressLine2").ToString
        txtOtherQualification.Text = dr2("QualificationOther").ToString
        txtPC.Text = dr2("PostCode").ToString
        txtSuburb.Text = dr2("Suburb").ToString
        cmbState.Text = dr2("State").ToString
        txtCarerCRN.Text = dr2("CarerCRN").ToString
        txtAuthorisationStatus.Text = dr2("AuthorisationStatus").ToString

    End Sub

    Private Sub RefreshScreen_Clear()

        For Each UCtrl As Control In tabCCMSDetails.Controls

            If TypeOf UCtrl Is TextBox Then
                UCtrl.Text = ""
            End If
            If TypeOf UCtrl Is ComboBox Then
                DirectCast(UCtrl, ComboBox).SelectedIndex = -1
            End If
            If UCtrl.Name = "tabCCMSDetails" Then
                MsgBox("tabCCMSDetails")
            End If
            If UCtrl.Name = "gpbCarerAddress" Then
                txtAddr1.Clear()
                txtAddr2.Clear()
                txtSuburb.Clear()
                txtPC.Clear()
                txtCarerCRN.Clear()
            End If
        Next

    End Sub

    Private Sub cmbRelationship_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRelationship.SelectedIndexChanged

        gpbCarerAddress.Visible = cmbRelationship.Text = "Carer"
        lblPositionTypeAsterisk.Visible = (cmbRelationship.Text <> "Carer")
        lblRoleAsterisk.Visible = (cmbRelationship.Text <> "Carer")
        lblPhoneAsterisk.Visible = (cmbRelationship.Text <> "Carer")

        If cmbRelationship.Text.Length > 0 Then
            grpTheBlock.Visible = True
        End If
    End Sub

    Private Sub dtpDateOfEffect_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDateOfEffect.ValueChanged

        txtDOE.Text = dtpDateOfEffect.Value.ToShortDateString
        If IsDate(txtDOE.Text) = True Then
            Dim dDate As Date = CDate(txtDOE.Text)
            txtDOE.Text = dDate.ToString("dd/MM/yyyy")
        End If

    End Sub

    Private Sub dtpStartDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStartDate.ValueChanged

        txtStartDate.Text = dtpStartDate.Value.ToShortDateString
        If IsDate(txtStartDate.Text) = True Then
            Dim dDate As Date = CDate(txtStartDate.Text)
            txtStartDate.Text = dDate.ToString("dd/MM/yyyy")
        End If
    End Sub


    Private Sub dtpDateOfBirth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDateOfBirth.ValueChanged

        txtDOB.Text = dtpDateOfBirth.Value.ToShortDateString
        If IsDate(txtDOB.Text) = True Then
            Dim dDate As Date = CDate(txtDOB.Text)
            txtDOB.Text = dDate.ToString("dd/MM/yyyy")
        End If
    End Sub

    Private Sub dtpEndDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEndDate.ValueChanged

        txtEndDate.Text = dtpEndDate.Value.ToShortDateString
        If IsDate(txtEndDate.Text) = True Then
            Dim dDate As Date = CDate(txtEndDate.Text)
            txtEndDate.Text = dDate.ToString("dd/MM/yyyy")
        End If
    End Sub

    Private Sub SaveRecord(ByVal askQuestion As Boolean)

        If Trim(txtFirstname_KM.Text) = "" Then
            MsgBox("First Name not Entered", vbInformation, "Invalid Entry")
            Exit Sub
        End If

        If Trim(txtLastName_KM.Text) = "" Then
            MsgBox("Surname Name not Entered", vbInformation, "Invalid Entry")
            Exit Sub
        End If

        If Trim(txtLoginName.Text) = "" Then
            MsgBox("Login Name not Entered", vbInformation, "Invalid Entry")
            Exit Sub

        End If

        If Trim(txtLoginPassword.Text) = "" Then
            MsgBox("Login Password not Entered", vbInformation, "Invalid Entry")
            Exit Sub

        End If

        If dr.IsNull("ID") Then
            If dr.RowState <> DataRowState.Added Then
                dr.SetAdded()
            End If
        End If


        dr("Firstname") = txtFirstname_KM.Text.ToString
        dr("Surname") = txtLastName_KM.Text.ToString
        dr("Login") = txtLoginName.Text.ToString
        dr("Password1") = txtLoginPassword.Text.ToString
        dr("colUserName") = Trim(txtLastName_KM.Text.ToString) & "  " & Trim(txtFirstname_KM.Text.ToString)

        If chkSupervisor.Checked = True Then
            dr("Supervisor") = True
        Else
            dr("Supervisor") = False
        End If
        If chkFamilyDetails.Checked = True Then
            dr("Families") = True
        End If

        Dim bIsNewRecord As Boolean = False

        'Copy the names to the CCMS text boxes so the check below can be reused
        txtFirstname.Text = txtFirstname_KM.Text
        txtLastname.Text = txtLastName_KM.Text

        If CheckForInvalidCharacters(txtFirstname.Text.Trim, "Firstname") = False Then Exit Sub
        If CheckForInvalidCharacters(txtLastname.Text.Trim, "Surname") = False Then Exit Sub

        If dr.IsNull("ID") Then
            bIsNewRecord = True
        Else
            If dr("ID").ToString = "" Then
                bIsNewRecord = True
            End If
        End If

        If bIsNewRecord = True Then
            Dim sLogin As String = txtLoginName.Text.ToString
            Dim sPassword As String = txtLoginPassword.Text.ToString

            Dim oConn As MySql.Data.MySqlClient.MySqlConnection = gblDBConnector.GetDBConnection
            Dim dr As MySql.Data.MySqlClient.MySqlDataReader = gblDBConnector.GetDataReader("Select  *  From UserDetails Where UCase(Login)  =  '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(UCase(sLogin)) & "' and UCase(Password1) = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(UCase(sPassword)) & "'", oConn)
            While dr.Read = True
                MsgBox("Username and Password Already In Use", vbInformation, "Select a Different Login")
                dr.Close()
                oConn.Close()
                Exit Sub
            End While
            dr.Close()
            oConn.Close()
        End If

        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter = gblDBConnector.GetDataAdapter
        Dim oConnection As IDbConnection
        Try
            oConnection = gblDBConnector.GetDBConnection
            Dim myDBAdapter As MySql.Data.MySqlClient.MySqlDataAdapter = gblDBConnector.BuildDataAdapter(oConnection, "Select * From UserDetails", "KM_UserDetails")
            myDBAdapter.Update(ds)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try


        If bIsNewRecord = True Then
            Dim newDT As DataTable = dt
            Dim newRow As DataRow = newDT.NewRow()
            newRow("Surname") = ""
            newDT.Rows.InsertAt(newRow, 0)
            newRow.AcceptChanges()
        End If

    End Sub

    Private Sub butUpdateCCMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUpdateCCMS.Click


        lblUnAuthorisedMessage.Visible = False

        Dim proxy As New CCBApprovalInterface.FaCSIACCBApprovalInterface

        Dim aParam As New CCBApprovalInterface.UpdatePersonnel_Input
        Dim aResponse As New CCBApprovalInterface.UpdatePersonnel_Output
        Dim up As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        proxy.SetClientCredential(Of Microsoft.Web.Services3.Security.Tokens.UsernameToken)(up)

        'policy block for token
        Dim upPolicy As New Policy
        upPolicy.Assertions.Add(New UsernameOverTransportAssertion())
        proxy.SetPolicy(upPolicy)

        proxy.Url = gblFaCSIA_URL

        aParam.TransactionId = System.Guid.NewGuid.ToString()
        aParam.SourceSystemCode = gblSourceSystemCode

        aParam.CCBApprovalId = txtCCBApprovalID.Text
        Dim listUAC As New ArrayList

        Dim UA As New CCBApprovalInterface.UpdateAllPersonnel
        listUAC.Add(UA)

        If IsDate(txtDOE.Text) = False Then
            MsgBox("Not a Date", vbOKOnly, "Date of Effect")
            Exit Sub
        Else
            Dim temp As Date = DateCheck(txtDOE.Text)
            UA.DoE = temp
            UA.DoESpecified = True
        End If

        If IsDate(txtStartDate.Text) = False Then
            MsgBox("Not a Date", vbOKOnly, "Start Date")
            Exit Sub
        Else
            Dim temp As Date = DateCheck(txtStartDate.Text)
            UA.StartDate = temp
            UA.StartDateSpecified = True
        End If

        If IsDate(txtEndDate.Text) = True Then
            Dim temp As Date = DateCheck(txtEndDate.Text)
            UA.EndDate = dtpEndDate.Value
            UA.EndDateSpecified = True
        End If

        If IsDate(txtDOB.Text) = True Then
            Dim temp As Date = DateCheck(txtDOB)
            UA.DOB = dtpDateOfBirth.Value
            UA.DOBSpecified = dtpDateOfBirth.Checked
        End If

        Dim sSPPersonnelID As String
        If txtSPPersonnelId.Text.Length < 5 Then
            sSPPersonnelID = lblDisplayTOC.Text & "_" & txtFirstname.Text & UCase(Mid(txtLastname.Text, 1, 1))
            If sSPPersonnelID.Length > 16 Then
                sSPPersonnelID = sSPPersonnelID.Substring(0, 16)
            End If
            sSPPersonnelID = sSPPersonnelID & clsCentreDetails.CentreYearWeek
        Else
            sSPPersonnelID = txtSPPersonnelId.Text
        End If


        If txtAuthorisedPersonFirstname.Text.Contains("-") = True Then
            MsgBox("Invalid Charactor Found", vbOKOnly, "Error in Firstname")
        End If

        aParam.AuthorisedPersonFirstName = txtAuthorisedPersonFirstname.Text

        aParam.AuthorisedPersonLastName = txtAuthorisedPersonLastname.Text
        aParam.AuthorisedPersonId = txtAuthorisedPersonID.Text

        If Trim(txtAuthorisedPersonID.Text) = "" Then
            lblUnAuthorisedMessage.Visible = True
            lblUnAuthorisedMessage.Text = "Try logging into DordaNia as an Authorised User"
            Exit Sub
        End If

        UA.SPPersonnelId = sSPPersonnelID

        UA.CCMSPersonnelId = txtCCMSPersonnelId.Text
        UA.NqaId = txtNQAId.Text

        UA.Relationship = cmbRelationship.Text
        UA.CarerCRN = txtCarerCRN.Text

        UA.Title = cmbTitle.Text
        UA.FirstName = txtFirstname.Text
        UA.LastName = txtLastname.Text
        UA.PositionType = cmbPositionType.Text
        UA.PositionTitle = txtPositionTitle.Text
        UA.Role = cmbRole.Text
        UA.EmailAddress = txtEmail.Text

        UA.Qualification1 = cmbQualification.Text
        UA.Qualification2 = cmbQualification2.Text
        UA.Qualification3 = cmbQualification3.Text
        UA.QualificationOther = txtOtherQualification.Text
        UA.PhoneNumber = txtPhoneNumber.Text

        If UA.Relationship = "Carer" Then
            UA.IsContact = ""
            UA.IsKeyPerson = ""
            UA.IsAuthorisedPerson = ""
        Else
            UA.IsContact = If(chkIsContact.Checked = True, "Y", "N")
            UA.IsKeyPerson = If(chkKeyPerson.Checked = True, "Y", "N")
            UA.IsAuthorisedPerson = If(chkAuthorisedPerson.Checked = True, "Y", "N")
        End If

        Dim UAAddr As New CCBApprovalInterface.Address
        UAAddr.Building = txtAddr1.Text
        UAAddr.Street = txtAddr2.Text
        UAAddr.Suburb = txtSuburb.Text
        UAAddr.State = cmbState.Text
        UAAddr.Postcode = txtPC.Text
        UA.Address = UAAddr


        Try
            aParam.ListOfUpdateAllPersonnel = CType(listUAC.ToArray(GetType(CCBApprovalInterface.UpdateAllPersonnel)), CCBApprovalInterface.UpdateAllPersonnel())
            aResponse = proxy.UpdatePersonnel(aParam)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        If aResponse.ReturnMessage = "OK" Then
            Try
                Call SaveCCMSDetails()
            Catch
                MsgBox("Failed to Create a Valid Service Provider ID" & vbCr & "Please check that this user has a " & vbCr & "First Name, Last Name and is allocated to a DordaNia user ", vbOKOnly, "Opp - This Shouldn't Have Appeared")
            End Try
        End If

        MsgBox(aResponse.ReturnMessage)
    End Sub

    Private Function ValidateUserEntry() As Boolean

        ValidateUserEntry = True

        Dim Start_Date As Date
        Dim Test_Date As Date
        Dim DOE As Date

        Try
            If Date.TryParseExact(txtDOE.Text.ToString, "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture,
                                  System.Globalization.DateTimeStyles.None, DOE) = False Then
                txtDOE.BackColor = ErrorColour()
                txtDOE.Focus()
                Return False
            Else

                Try
                    If Date.TryParseExact(txtStartDate.Text.ToString, "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture,
                      System.Globalization.DateTimeStyles.None, Start_Date) = False Then
                        txtStartDate.BackColor = ErrorColour()
                        txtStartDate.Focus()
                        Return False
                    End If

                    If txtEndDate.Text.ToString.Length > 0 Then
                        If Date.TryParseExact(txtEndDate.Text.ToString, "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture,
                      System.Globalization.DateTimeStyles.None, Test_Date) = False Then
                            txtEndDate.BackColor = ErrorColour()
                            txtEndDate.Focus()
                            Return False
                        End If
                    End If

                    If txtFirstname.Text.Length = 0 Then
                        txtFirstname.BackColor = ErrorColour()
                        txtFirstname.Focus()
                        Return False
                    End If

                    If txtLastname.Text.Length = 0 Then
                        txtLastname.BackColor = ErrorColour()
                        txtLastname.Focus()
                        Return False
                    End If

                    If txtPhoneNumber.Text.Length = 0 Then
                        txtPhoneNumber.BackColor = ErrorColour()
                        txtPhoneNumber.Focus()
                        Return False
                    End If
                    If cmbQualification.Text.Length = 0 Then
                        cmbQualification.BackColor = ErrorColour()
                        cmbQualification.Focus()
                        Return False
                    End If
                Catch ex As Exception
                    MsgBox("Check Date Format of Start_Date", vbOKOnly, "What!")
                End Try


            End If

        Catch ex As Exception
            MsgBox("Check Date Format of Date_of_Effect", vbOKOnly, "What!")

        End Try

    End Function

    Private Function ErrorColour() As Color

        Return Color.MistyRose


    End Function

    Private Sub butTypeOfCare1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTypeOfCare1.Click

        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare
                SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC
                txtCCBApprovalID.Text = SelectedCCBApprovalID
                lblDisplayTOC.Text = "LDC"
            Case TypeOfCentre.Occasional
                SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC
                txtCCBApprovalID.Text = SelectedCCBApprovalID
                lblDisplayTOC.Text = "OCC"
            Case TypeOfCentre.OSHC
                SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC
                txtCCBApprovalID.Text = SelectedCCBApprovalID
                lblDisplayTOC.Text = "BSC"
            Case TypeOfCentre.PreSchool
                SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDPS
                txtCCBApprovalID.Text = SelectedCCBApprovalID
                lblDisplayTOC.Text = "PS"
        End Select

        If SetAuthorisedPersonDetails(SelectedCCBApprovalID, Nothing) = "Current User not Authorised Yet" Then
            txtAuthorisedPersonFirstname.Clear()
            txtAuthorisedPersonLastname.Clear()
            txtAuthorisedPersonID.Clear()
            lblUnAuthorisedMessage.Visible = False
        Else
            txtAuthorisedPersonFirstname.Text = clsCentreDetails.AuthorisedPersonnelFirstName
            txtAuthorisedPersonLastname.Text = clsCentreDetails.AuthorisedPersonnelLastName
            txtAuthorisedPersonID.Text = clsCentreDetails.AuthorisedPersonnelID
            lblUnAuthorisedMessage.Visible = False
        End If

        Call RefreshScreen_CCMSDetails()

    End Sub
    Private Sub butTypeOfCare2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTypeOfCare2.Click

        SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC
        txtCCBApprovalID.Text = SelectedCCBApprovalID
        lblDisplayTOC.Text = "ASC"

        If SetAuthorisedPersonDetails(SelectedCCBApprovalID, Nothing) = "Current User not Authorised Yet" Then
            txtAuthorisedPersonFirstname.Clear()
            txtAuthorisedPersonLastname.Clear()
            txtAuthorisedPersonID.Clear()
            lblUnAuthorisedMessage.Visible = False
        Else
            txtAuthorisedPersonFirstname.Text = clsCentreDetails.AuthorisedPersonnelFirstName
            txtAuthorisedPersonLastname.Text = clsCentreDetails.AuthorisedPersonnelLastName
            txtAuthorisedPersonID.Text = clsCentreDetails.AuthorisedPersonnelID
            lblUnAuthorisedMessage.Visible = False
        End If
        Call RefreshScreen_CCMSDetails()

    End Sub

End Class
