Imports System.Data.Common
Imports Microsoft.Web.Services3.Design ' This is for the Security Header
Imports Microsoft.Web.Services3.Security.Tokens


Partial Public Class frmUsers
    Inherits System.Windows.Forms.Form

    Private Sub butTypeOfCare3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butTypeOfCare3.Click
        SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC
        txtCCBApprovalID.Text = SelectedCCBApprovalID

        lblDisplayTOC.Text = "VAC"
        Dim errorStr As String = SetAuthorisedPersonDetails(SelectedCCBApprovalID, Nothing)

        If errorStr = "Current User not Authorised Yet" Then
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
        RefreshScreen_CCMSDetails()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveKM.Click
        SaveRecord(False)
    End Sub

    Private Sub btnAddNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        CancelRow = -1
        If dgvUsers.Rows.Count <= 0 Then

        Else
            dgvUsers.Rows(0).Selected = True
        End If
    End Sub

    Private Sub SaveCCMSDetails()
        dr2.Item("ChgDate") = Today
        dr2.Item("ChgUser") = clsCentreDetails.KMLoginUserID
        dr2.Item("CCBApprovalID") = txtCCBApprovalID.Text

        If DateCheck(txtDOE.Text) > Nothing Then dr2.Item("DateOfEffect") = txtDOE.Text
        If DateCheck(txtStartDate.Text) > Nothing Then dr2.Item("StartDate") = txtStartDate.Text
        If DateCheck(txtEndDate.Text) > Nothing Then dr2.Item("EndDate") = txtEndDate.Text

        If DateCheck(txtDOB.Text) > Nothing Then dr2.Item("DateOfBirth") = txtDOB.Text

        dr2.Item("Title") = cmbTitle.Text.ToString
        dr2.Item("Firstname") = txtFirstname.Text
        dr2.Item("Lastname") = txtLastname.Text
        dr2.Item("PhoneNumber") = txtPhoneNumber.Text
        dr2.Item("EmailAddress") = txtEmail.Text
        dr2.Item("NQAId") = txtNQAId.Text

        dr2.Item("Qualification1") = cmbQualification.Text
        dr2.Item("Qualification2") = cmbQualification2.Text
        dr2.Item("Qualification3") = cmbQualification3.Text
        dr2.Item("QualificationOther") = txtOtherQualification.Text

        dr2.Item("PositionType") = cmbPositionType.Text
        dr2.Item("PositionTitle") = txtPositionTitle.Text
        dr2.Item("RoleOfContact") = cmbRole.Text

        dr2.Item("IsContact") = chkIsContact.Checked
        dr2.Item("IsKeyPersonnel") = chkKeyPerson.Checked
        dr2.Item("IsAuthorisedPerson") = chkAuthorisedPerson.Checked
        dr2.Item("CCMSPersonnelId") = txtCCMSPersonnelId.Text
        dr2.Item("SPPersonnelId") = txtSPPersonnelId.Text
        dr2.Item("AuthorisedPersonFirstname") = txtAuthorisedPersonFirstname.Text
        dr2.Item("AuthorisedPersonLastname") = txtAuthorisedPersonLastname.Text
        dr2.Item("AuthorisedPersonId") = txtAuthorisedPersonID.Text
        dr2.Item("Relationship") = cmbRelationship.Text
        dr2.Item("AddressLine1") = txtAddr1.Text
        dr2.Item("AddressLine2") = txtAddr2.Text
        dr2.Item("PostCode") = txtPC.Text
        dr2.Item("Suburb") = txtSuburb.Text
        dr2.Item("State") = cmbState.Text
        dr2.Item("Status") = txtAuthorisationStatus.Text

        dr2.Item("IsCurrent") = If(lblISCurrent.Text = "Current", 1, 0)

        Vars.gblDBConnector.GetDataAdapter()

        Try
            If dr2.RowState = DataRowState.Detached Then
                ds.Tables("CCMSUsers").Rows.Add(dr2)
            End If

            Dim cn As IDbConnection = Vars.gblDBConnector.GetDBConnection()
            Dim da As DbDataAdapter = Vars.gblDBConnector.BuildDataAdapter(cn, "Select * From Approvals_Users ", "CCMSUsers")
            da.Update(ds)

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try


    End Sub

    Private Sub butSynchronizeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSynchronizeAll.Click

        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        Dim sql As String
        Dim firstNamelen As String
        Dim lastNamelen As String
        sql = " Delete From Approvals_Users "
        Vars.gblDBConnector.ExecuteNonQuery(sql)

        cmd = New MySql.Data.MySqlClient.MySqlCommand(sql, Vars.gblDBConnector.GetDBConnection())
        cmd.Connection.Open()
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sql
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        Dim serviceAPI As New CCBApprovalInterface.FaCSIACCBApprovalInterface()

        Dim _input As New CCBApprovalInterface.QueryCCBApproval_Input
        Dim _output As New CCBApprovalInterface.QueryCCBApproval_Output
        Dim _QueryApproval As New CCBApprovalInterface.Approval
        Dim _Centre As New CCBApprovalInterface.AllPersonnel
        Dim _Address As New CCBApprovalInterface.Address

        Dim serviceSecurity As Policy = New Policy
        Dim assertionUT As New UsernameOverTransportAssertion

        ' This adds the UsernameToken security assertion to Policy.Assertions collection.
        serviceSecurity.Assertions.Add(assertionUT)

        'Set up Service Credentials to Connect to the Online Client
        'Connect your client side stub to the credentials  
        clsCentreDetails.CCMSLoginID = Vars.gblDBConnector.GetSQLValue("Select CCMSLogonID  From CentreDetails Where ID > 0")
        clsCentreDetails.CCMSPassword = Vars.gblDBConnector.GetSQLValue("Select CCMSPassword From CentreDetails Where ID > 0")
        Dim users As UsernameToken
        users = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        serviceAPI.SetClientCredential(Of UsernameToken)(users)
        serviceAPI.SetPolicy(serviceSecurity)

        serviceAPI.Url = gblFaCSIA_URL

        Dim datatbl As DataTable

        _input.TransactionId = Guid.NewGuid.ToString
        _input.SourceSystemCode = gblSourceSystemCode
        _input.ReturnCarerData = "Y"
        _input.ReturnEndDatedPersonnel = "Y"
        _input.ReturnProfileHistory = "Y"
        Dim countBSCRecords As Integer
        Dim serviceName As String

        serviceName = ""

        For countBSCRecords = 1 To 9

            Select Case countBSCRecords
                Case 1
                    _input.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDASC
                    serviceName = "ASC"
                Case 2
                    _input.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDBSC
                    serviceName = "BSC"
                Case 3
                    _input.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDVAC
                    serviceName = "VAC"
                Case 6 'Leaving Space for NSC
                    _input.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDLDC
                    serviceName = "LDC"
                Case 7
                    _input.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDOCC
                    serviceName = "OCC"
                Case 8
                    _input.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDPS
                    serviceName = "PS"
                Case Else
                    _input.CCBApprovalId = ""
            End Select

            If _input.CCBApprovalId > "" Then
                Try
                    _output = serviceAPI.QueryCCBApproval(_input)

                    _QueryApproval = _output.Approval
                    If IsNothing(_QueryApproval) Then
                        MsgBox("No Records Found")
                        GoTo NextRecord
                    End If

                    ProgressBar1.Maximum = _QueryApproval.ListOfAllPersonnel.Length
                    ProgressBar1.Value = 0
                    ProgressBar1.Visible = True

                    ' Need to input the records into the database

                    Dim conn As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
                    Dim adapter As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Approvals_Users Where ID = 0 ", conn)
                    Dim ds1 As New DataSet
                    Dim datatbl1 As New DataTable
                    Dim dr1 As DataRow

                    For Each _Centre In _QueryApproval.ListOfAllPersonnel

                        ProgressBar1.Value += 1

                        Application.DoEvents()

                        Dim insert As New MySql.Data.MySqlClient.MySqlCommandBuilder(adapter)
                        adapter.FillSchema(ds1, SchemaType.Source, "DownloadedUsers")
                        adapter.Fill(ds1, "DownloadedUsers")

                        'Ensure that any record with an End Date later than today is not selected
                        If _Centre.EndDate.Date > Today Then GoTo NextCNC

                        dr1 = ds1.Tables("DownloadedUsers").NewRow
                        dr1.Item("StartDate") = _Centre.StartDate.ToShortDateString
                        dr1.Item("EndDate") = _Centre.EndDate.ToShortDateString


                        dr1.Item("CCBApprovalID") = _QueryApproval.CCBApprovalId
                        If Not _Centre.SPPersonnelId Is Nothing Then
                            dr1.Item("AuthorisedPersonId") = _Centre.SPPersonnelId
                        Else
                            Dim AuthPersonnelId As String = serviceName & "_" & _Centre.FirstName & UCase(Mid(_Centre.LastName, 1, 1))

                            If AuthPersonnelId.Length > 16 Then
                                AuthPersonnelId = AuthPersonnelId.Substring(0, 16)
                            End If
                            AuthPersonnelId = AuthPersonnelId.Replace(" ", "")
                            AuthPersonnelId = AuthPersonnelId & clsCentreDetails.CentreYearWeek
                            dr1.Item("AuthorisedPersonId") = AuthPersonnelId
                            _Centre.SPPersonnelId = AuthPersonnelId
                            _Centre.AuthorisedPersonFirstName = _Centre.FirstName
                            _Centre.AuthorisedPersonLastName = _Centre.LastName
                        End If

                        dr1.Item("AuthorisedPersonFirstname") = _Centre.AuthorisedPersonFirstName
                        dr1.Item("AuthorisedPersonLastname") = _Centre.AuthorisedPersonLastName

                        dr1.Item("SPPersonnelId") = _Centre.SPPersonnelId
                        dr1.Item("CCMSPersonnelId") = _Centre.CCMSPersonnelId
                        dr1.Item("CarerCRN") = _Centre.CarerCRN

                        If Not _Centre.Address Is Nothing AndAlso _Centre.Address.Length > 0 Then
                            dr1.Item("AddressLine1") = _Centre.Address(0).Building
                            dr1.Item("AddressLine2") = _Centre.Address(0).Street
                            dr1.Item("PostCode") = _Centre.Address(0).Postcode
                            dr1.Item("State") = _Centre.Address(0).State
                            dr1.Item("Suburb") = _Centre.Address(0).Suburb
                        Else
                            dr1.Item("AddressLine1") = ""
                            dr1.Item("AddressLine2") = ""
                            dr1.Item("PostCode") = ""
                            dr1.Item("State") = ""
                            dr1.Item("Suburb") = ""
                        End If

                        dr1.Item("EmailAddress") = _Centre.EmailAddress
                        dr1.Item("Firstname") = Mid(_Centre.FirstName, 1, 25)
                        dr1.Item("Lastname") = _Centre.LastName.Replace("'", "")
                        dr1.Item("NQAId") = _Centre.NqaId
                        dr1.Item("QualificationOther") = _Centre.QualificationOther
                        dr1.Item("PhoneNumber") = _Centre.PhoneNumber
                        dr1.Item("PositionTitle") = _Centre.PositionTitle
                        dr1.Item("PositionType") = _Centre.PositionType
                        dr1.Item("Qualification1") = _Centre.Qualification1
                        dr1.Item("Qualification2") = _Centre.Qualification2
                        dr1.Item("Qualification3") = _Centre.Qualification3
                        dr1.Item("Relationship") = _Centre.Relationship
                        dr1.Item("RoleOfContact") = _Centre.Role
                        dr1.Item("Title") = _Centre.Title

                        dr1.Item("IsContact") = If(_Centre.IsContact = "Y", True, False)
                        dr1.Item("IsKeyPersonnel") = If(_Centre.IsKeyPerson = "Y", True, False)
                        dr1.Item("IsAuthorisedPerson") = If(_Centre.IsAuthorisedPerson = "Y", True, False)
                        dr1.Item("AuthorisationStatus") = _Centre.AuthorisationStatus
                        dr1.Item("IsCurrent") = If(_Centre.Current = "Y", True, False)

                        If _Centre.DOBSpecified = True Then dr1.Item("DateOfBirth") = _Centre.DOB
                        If _Centre.DoESpecified = True Then dr1.Item("DateOfEffect") = _Centre.DoE
                        If _Centre.StartDateSpecified = True Then dr1.Item("StartDate") = _Centre.StartDate
                        If _Centre.EndDateSpecified = True Then dr1.Item("EndDate") = _Centre.EndDate
                        If dr1.RowState = DataRowState.Detached Then
                            ds1.Tables("DownloadedUsers").Rows.Add(dr1)
                        End If

                        adapter.Update(ds1, "DownloadedUsers")
                        ds1.Tables("DownloadedUsers").AcceptChanges()

                        Using connect As MySql.Data.MySqlClient.MySqlConnection = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString),
                                dcomm As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter("Select Ucase(Surname) as USurname, Ucase(Firstname) as UFirstname, *  From UserDetails Where Surname  =  '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(_Centre.LastName.ToString.Replace("'", "")) & "' and Firstname = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(_Centre.FirstName.ToString) & "'", connect)

                            Dim insertcomm As New MySql.Data.MySqlClient.MySqlCommandBuilder(dcomm)

                            Using dSet As DataSet = New DataSet("dtLookup")

                                connect.Open()
                                dcomm.FillSchema(dSet, SchemaType.Source, "dtLookup")
                                dcomm.Fill(dSet, "dtLookup")

                                Dim dRow As DataRow

                                If dSet.Tables("dtLookup").Rows.Count > 0 Then

                                    dRow = dSet.Tables("dtLookup").Rows(0)
                                    dRow("Surname") = _Centre.LastName.Replace("'", "")
                                    dRow("Firstname") = Mid(_Centre.FirstName, 1, 25)

                                    If dRow.RowState = DataRowState.Detached Then
                                        dSet.Tables("dtLookup").Rows.Add(dRow)
                                    End If

                                    dcomm.Update(dSet, "dtLookup")
                                    dSet.Tables("dtLookup").AcceptChanges()
                                Else

                                    firstNamelen = _Centre.FirstName.Substring(0, 1)
                                    lastNamelen = _Centre.LastName.Substring(0, 1)

                                    Dim dr3 As MySql.Data.MySqlClient.MySqlDataReader
                                    Dim DuplicateRecord As Boolean = False
                                    Dim counter As Integer = 1

                                    dr3 = Vars.gblDBConnector.GetDataReader("Select  *  From UserDetails Where Login  =  '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(_Centre.FirstName.Substring(0, 1)) & "' and Password1 = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(_Centre.LastName.Substring(0, 1)) & "'", connect)

                                    Do While dr3.Read
                                        DuplicateRecord = True
                                        counter = counter + 1
                                    Loop
                                    dr3.Close()

                                    If DuplicateRecord = True Then
                                        firstNamelen = firstNamelen & counter.ToString
                                        lastNamelen = lastNamelen & counter.ToString
                                    End If

                                    dRow = dSet.Tables("dtLookup").NewRow
                                    dRow("Surname") = _Centre.LastName.Replace("'", "")
                                    dRow("Firstname") = Mid(_Centre.FirstName, 1, 25)
                                    dRow("Login") = firstNamelen
                                    dRow("Password1") = lastNamelen
                                    dRow("Supervisor") = True
                                    dRow("UserGuid") = Guid.NewGuid.ToString

                                    If dRow.RowState = DataRowState.Detached Then
                                        dSet.Tables("dtLookup").Rows.Add(dRow)
                                    End If

                                    dcomm.Update(dSet, "dtLookup")
                                    dSet.Tables("dtLookup").AcceptChanges()

                                End If
                            End Using
                        End Using

NextCNC:
                    Next

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            End If
NextRecord:
        Next

        dgvUsers.Rows(0).Selected = True

        datatbl = Vars.gblDBConnector.GetDataTable("Select * From Approvals_Users")


        For Each dr4 As DataRow In datatbl.Rows
            Dim removeSpaceSurnameForQuery As String = UCase(dr4.Item("LastName"))
            Dim removeSpaceFirstnameForQuery As String = UCase(dr4.Item("Firstname"))

            Dim getDataTable As DataTable = Vars.gblDBConnector.GetDataTable("Select Ucase(Surname) as USurname, Ucase(Firstname) as UFirstname, *  From UserDetails Where Ucase(Surname)  =  '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(removeSpaceSurnameForQuery) & "' and UCase(Firstname) = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(removeSpaceFirstnameForQuery) & "'")

            If getDataTable.Rows.Count > 0 Then

                Dim getID As Object = getDataTable.Rows(0).Item("ID")
                Dim getSName As Object = getDataTable.Rows(0).Item("Surname")
                Dim getFname As Object = getDataTable.Rows(0).Item("Firstname")
                Vars.gblDBConnector.ExecuteNonQuery("Update Approvals_Users Set KMUserID = " & getID & " Where Lastname = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(getSName)) & "' and FirstName = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(getFname)) & "'")
            End If
        Next

        MsgBox("Synchronise Complete")
        ProgressBar1.Visible = False

    End Sub

    Private Sub OutputToXML()
        Dim xmlDoc As New Xml.XmlDocument
        'We create a root Element
        Dim rootElement As Xml.XmlElement = xmlDoc.CreateElement("Level1")
        'We add the root Element to the XmlDocument
        xmlDoc.AppendChild(rootElement)
        'Creating a new Child Element
        Dim childElement As Xml.XmlElement = xmlDoc.CreateElement("Level2")

        Using connect As MySql.Data.MySqlClient.MySqlConnection = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString),
               dcomm As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter("Select Ucase(Surname) as USurname, Ucase(Firstname) as UFirstname, *  From UserDetails Where IsCurrent = -1 ", connect)

            Dim insertcomm As New MySql.Data.MySqlClient.MySqlCommandBuilder(dcomm)

            Using dSet As DataSet = New DataSet("dtUsers")

                connect.Open()
                dcomm.FillSchema(dSet, SchemaType.Source, "dtUsers")
                dcomm.Fill(dSet, "dtUsers")


                For Each dr5 As DataRow In dSet.Tables("dtUsers").Rows
                    'We Create child Column Elements
                    Dim colFirstName As Xml.XmlElement = xmlDoc.CreateElement("Firstname")

                    colFirstName.InnerText = dr5.Item("Firstname")

                Next

            End Using
        End Using
    End Sub

    Private Sub butDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDelete.Click
        Dim iDelID As Integer
        Dim strFirstName As String = ""
        Dim strLastname As String = ""

        If dr Is Nothing Then
            Exit Sub
        Else
            If dr.IsNull("ID") Then Exit Sub
        End If

        If MsgBox("Are you sure you want to delete " & dr("FirstName") & " " & dr("Surname") & "?", vbYesNo, "Confirm") = MsgBoxResult.Yes Then
            ' Delete record
            ' Handle Failure of Delete
            'Delete the DataRow in the DataSet which is still bound
            'to the form fields rather than signalling to the Dataview which one to delete

            If IsDBNull(dr.Item("ID")) Then
            Else
                iDelID = CInt(dr.Item("ID"))
                strFirstName = dr.Item("FirstName").ToString
                strLastname = dr.Item("Surname").ToString
            End If
            Dim currentValue As Long = Vars.gblDBConnector.GetSQLValue("Select ID From Approvals_Users Where Lastname = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(strLastname) & "' and FirstName = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(strFirstName) & "'")
            If currentValue = 0 Then
                dr.Delete()

                'Update the Tables in the database
                Vars.gblDBConnector.GetDataAdapter()
                Try
                    Dim cn As IDbConnection = Vars.gblDBConnector.GetDBConnection()
                    Dim da As DbDataAdapter = Vars.gblDBConnector.BuildDataAdapter(cn, "Select * From UserDetails", "KM_UserDetails")
                    da.Update(ds)

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try

                Try
                    Vars.gblDBConnector.ExecuteNonQuery("Delete From Approvals_Users Where Lastname = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(strLastname) & "' and FirstName = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(strFirstName) & "'")
                Catch ex As Exception    'Could not delete user = not a user record
                End Try
            Else
                MsgBox(strLastname & " still has Govt record without an End Date.", MsgBoxStyle.OkOnly, "Delete Not Completed")
            End If

            Call btnAddNew.PerformClick()

            bs1.ResetBindings(False)

        End If
    End Sub

    Private Sub btnHelp_1_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim helpText As String = "Date Of Effect:" & vbCrLf & vbCrLf &
            " Date of Effect needs to be at least one day in advance of today. " & vbCr &
            " When you upload a User Record, the CCMS system will not process that record until the following day. " & vbCrLf &
            " This also means that events in the past can not be modified - Adding Accountability and Data Integrity." & vbCrLf & vbCrLf & vbCrLf

        helpText = helpText & "Start Date: " & vbCrLf & vbCrLf &
            " The Start Date can be any date in the past up to the Date of Effect."

        If _HelpScreen1 Is Nothing OrElse _HelpScreen1.IsDisposed Then
            _HelpScreen1 = New frmUsersHelp("Date of Effect", helpText)
            _HelpScreen1.MdiParent = Me.MdiParent
            _HelpScreen1.Show()
        Else
            _HelpScreen1.BringToFront()
        End If

    End Sub

End Class
