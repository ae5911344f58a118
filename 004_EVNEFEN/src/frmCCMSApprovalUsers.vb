' Maintains approved personnel records in the local Approvals_Users table and keeps them in step
' with a remote approval web service. On load, the form fills the type-of-care combo from the
' centre's approval IDs. It then loads local users and approval users into the shared DataSet and
' binds the grid to the approval users, with a blank row at the top for new entries. Selecting a
' grid row copies it into the edit controls through RefreshScreen, which also sets the
' module-level dr. The update button validates, sends that one person to the service and, only
' when the reply is "OK", writes the controls back into dr and saves. The synchronise button
' replaces the stored rows with the personnel the service reports as current.
Imports MySql.Data.MySqlClient

Public Class frmCCMSApprovalUsers
    Dim LoggedOnAsAuthorisedPerson As Boolean
    ''' <summary>
    ''' Shared DataSet holding the UserDetails and CCMSUsers tables, and Approvals_Users during a
    ''' synchronise. SaveToDB hands the whole set to its adapter, so pending changes in any of them
    ''' are in scope.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' dt_CCMSUsers backs the grid. Its row 0 is always a placeholder with a null ID, which the
    ''' code treats as "new record".
    ''' </summary>
    Dim dt_CCMSUsers, dt_Find As DataTable
    ''' <summary>
    ''' Row currently shown in the edit controls. RefreshScreen assigns it as its last step and
    ''' UpdateDataTableFromScreen writes into it, so it stays Nothing until a grid row has been
    ''' loaded.
    ''' </summary>
    Dim dr As DataRow
    Dim bNewRecord As Boolean
    Dim SelectedUserID As Integer
    Dim NewButtonSelected As Boolean
    Dim bs1 As BindingSource
    ''' <summary>
    ''' SelectionChanged compares this with 0, so grid selections load the controls only while it is
    ''' False.
    ''' </summary>
    Public FormOpeningForFirstTime As Boolean
    Dim CancelRow As Integer = -1
    Dim Cancelling As Boolean

    ''' <summary>
    ''' Reads and writes the Changed flag on CmpFormChanged1. RefreshScreen clears it after filling
    ''' the controls, and SelectionChanged reads it.
    ''' </summary>
    Private Property formChanged() As Boolean
        Get
            Return CmpFormChanged1.Changed
        End Get
        Set(ByVal value As Boolean)
            CmpFormChanged1.Changed = value
        End Set
    End Property
    ''' <summary>
    ''' Pass-through to the Loading flag on CmpFormChanged1; RefreshScreen sets it to False once a
    ''' row has been shown.
    ''' </summary>
    Private Property Loading() As Boolean
        Get
            Return CmpFormChanged1.Loading
        End Get
        Set(ByVal bVal As Boolean)
            CmpFormChanged1.Loading = bVal
        End Set
    End Property

    ''' <summary>
    ''' MyBase.OnLoad raises the Load event before any of the setup below runs.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' Adding a table whose name already exists in a DataSet throws, so the set is emptied
        ' before UserDetails and CCMSUsers are added again.
        ds.Tables.Clear()

        txtKM_LogedOnAs.Text = Trim(clsCentreDetails.KMLoginFirstName) & " " & Trim(clsCentreDetails.KMLoginLastName)
        ' The carer address group stays hidden until cmbRelationship_SelectedIndexChanged sees
        ' "Carer".
        gpbCarerAddress.Visible = False

        ' Only OSHC can offer several types of care. Other centre types add at most one entry,
        ' and only when their approval ID is not blank.
        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare
                If Trim(clsCentreDetails.ServiceCCBApprovalIDLDC) <> "" Then
                    cmbTypeOfCare.Items.Add("LDC")
                End If
                ' The approval ID box is filled even when the ID is blank and no combo entry was
                ' added.
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDLDC.ToString
            Case TypeOfCentre.Occasional
                If Trim(clsCentreDetails.ServiceCCBApprovalIDOCC) <> "" Then
                    cmbTypeOfCare.Items.Add("OCC")
                End If
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDOCC.ToString
            Case TypeOfCentre.PreSchool
                If Trim(clsCentreDetails.ServiceCCBApprovalIDPS) <> "" Then
                    cmbTypeOfCare.Items.Add("PS")
                End If
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDPS.ToString
            Case TypeOfCentre.OSHC
                ' The leading blank entry makes index 0 select no care type.
                ' cmbTypeOfCare_SelectedIndexChanged maps it to Case Else, which empties the
                ' approval ID, and butSynchronizeAll refuses to run with that empty ID.
                cmbTypeOfCare.Items.Clear()
                cmbTypeOfCare.Items.Add(" ")
                If Trim(clsCentreDetails.ServiceCCBApprovalIDBSC) <> "" Then
                    cmbTypeOfCare.Items.Add("BSC")
                End If
                If Trim(clsCentreDetails.ServiceCCBApprovalIDASC) <> "" Then
                    cmbTypeOfCare.Items.Add("ASC")
                End If
                If Trim(clsCentreDetails.ServiceCCBApprovalIDVAC) <> "" Then
                    cmbTypeOfCare.Items.Add("VAC")
                End If
                cmbTypeOfCare.SelectedIndex = 0
                cmbTypeOfCare.Visible = True

        End Select

        ' Users are bound before the grid. If binding the grid selects a row and RefreshScreen
        ' runs, cmbKMUsers already has the list that its SelectedValue must match.
        LoadKMUsers()
        LoadCCMSUsers()

        ' For non-OSHC centres, selecting the entry here fires SelectedIndexChanged, which sets
        ' the approval ID from the combo text.
        If clsCentreDetails.CentreType <> TypeOfCentre.OSHC Then cmbTypeOfCare.SelectedIndex = 0

        ' When the centre has no authorised person ("0"), the logged-on user is shown instead,
        ' with a generated ID. Example: "LDC", user 12, "Ann", "Lee" gives "KM_LDC_12_AnnL", cut
        ' to 20 characters. For OSHC the combo still holds its blank entry here, so the key
        ' starts "KM_ _".
        If clsCentreDetails.AuthorisedPersonnelID = "0" Then
            txtAuthorisedPersonFirstname.Text = clsCentreDetails.KMLoginFirstName
            txtAuthorisedPersonLastname.Text = clsCentreDetails.KMLoginLastName
            txtAuthorisedPersonID.Text = clsCentreDetails.AuthorisedPersonnelID
            Dim NewKey As String
            NewKey = cmbTypeOfCare.Text & "_" & Trim(Str(clsCentreDetails.KMLoginUserID)) & "_" &
                Trim(clsCentreDetails.KMLoginFirstName) & UCase(Mid(clsCentreDetails.KMLoginLastName, 1, 1))
            txtAuthorisedPersonID.Text = Mid("KM_" & NewKey, 1, 20)
        End If


    End Sub


    ''' <summary>
    ''' Loads every approval user into the grid table. The Name column uses MySQL concat_ws with a
    ''' two-space separator, so Lastname "Lee" and Firstname "Ann" show as "Lee  Ann", and a null
    ''' part is skipped.
    ''' </summary>
    Private Sub LoadCCMSUsers()
        dt_CCMSUsers = New DataTable
        gblDBConnector.FillDataTable(dt_CCMSUsers, "Select concat_ws('  ', Lastname, Firstname) as Name, Approvals_Users.* from Approvals_Users Order by Lastname, Firstname ")
        dt_CCMSUsers.TableName = "CCMSUsers"
        ds.Tables.Add(dt_CCMSUsers)

        Dim dr_New As DataRow
        ' Placeholder row for new entries. Its null ID is what RefreshScreen's callers and
        ' UpdateDataTableFromScreen use to recognise an unsaved record.
        dr_New = dt_CCMSUsers.NewRow
        dr_New.Item("ID") = System.DBNull.Value
        dr_New.Item("Firstname") = ""
        dt_CCMSUsers.Rows.InsertAt(dr_New, 0)
        ' AcceptChanges leaves the placeholder Unchanged, so a SaveToDB run before it is edited
        ' does not insert an empty record.
        dr_New.AcceptChanges()

        ' The BindingSource binds by table name, so the CCMSUsers name set above must match. With
        ' AutoGenerateColumns off, only the designer's columns appear.
        bs1 = New BindingSource(ds, "CCMSUsers")
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.DataSource = bs1
    End Sub

    ''' <summary>
    ''' Fills cmbKMUsers from UserDetails, sorted by surname then first name, with a blank first
    ''' entry.
    ''' </summary>
    Private Sub LoadKMUsers()
        Dim dt_KMUsers As New DataTable
        gblDBConnector.FillDataTable(dt_KMUsers, "Select * from UserDetails Order by Surname, Firstname")
        dt_KMUsers.TableName = "UserDetails"
        ds.Tables.Add(dt_KMUsers)

        ' Put a blank entry at the beginning to force having to choose between users
        Dim dr_new As DataRow
        ' This row has no ID, so selecting it gives a null SelectedValue, which NumCheck turns
        ' into the KMUserID stored for the record.
        dr_new = dt_KMUsers.NewRow
        dr_new.Item("Login") = " "
        dt_KMUsers.Rows.InsertAt(dr_new, 0)


        ' Add an extra column to show the whole name in one entity
        dt_KMUsers.Columns.Add("Name", GetType(String), "Firstname + ' ' + Surname")

        ' ValueMember ID lets RefreshScreen select a user from a record's KMUserID and lets
        ' UpdateDataTableFromScreen read it back.
        cmbKMUsers.DataSource = dt_KMUsers
        cmbKMUsers.DisplayMember = "Name"
        cmbKMUsers.ValueMember = "ID"
    End Sub
    ''' <summary>
    ''' Copies one approval-user row into the edit controls and remembers it in dr. If the
    ''' authorised-person lookup throws, the method returns before touching any control, so dr keeps
    ''' pointing at the previously shown row.
    ''' </summary>
    Private Sub RefreshScreen(ByVal dr_Selected As DataRow)
        Dim AuthorisedPersonnelId As String
        Dim CCBApprovalId As String

        Try

            CCBApprovalId = txtCCBApprovalID.Text.ToString
            ' The approval ID currently in the text box is passed to
            ' modCCMS.SetAuthorisedPersonDetails.
            modCCMS.SetAuthorisedPersonDetails(CCBApprovalId, AuthorisedPersonnelId)
        Catch ex As Exception
            MsgBox("Had a problem retrieving Authorised Personnel Details" & vbLf & "Approvaled Users - Update Function", MsgBoxStyle.OkOnly, "Are You Authorised?")
            Exit Sub
        End Try


        ' Nothing for a Date is its default value, so this test passes only when DateCheck returns
        ' a later date. The text is set before the picker; if the picker's value actually changes,
        ' its ValueChanged handler rewrites the text as dd/MM/yyyy.
        If DateCheck(dr_Selected.Item("DateOfEffect")) > Nothing Then
            txtDOE.Text = dr_Selected.Item("DateOfEffect")
            dtpDateOfEffect.Value = dr_Selected.Item("DateOfEffect")
        Else
            ' In the empty case the picker is set first and the text cleared last, so the text the
            ' picker's handler writes is wiped and the box ends up blank.
            dtpDateOfEffect.Value = Date.Today
            txtDOE.Text = ""
        End If

        If DateCheck(dr_Selected.Item("StartDate")) > Nothing Then
            txtStartDate.Text = dr_Selected.Item("StartDate")
            dtpStartDate.Value = dr_Selected.Item("StartDate")
        Else
            dtpStartDate.Value = Date.Today
            txtStartDate.Text = ""
        End If

        If DateCheck(dr_Selected.Item("EndDate")) > Nothing Then
            txtEndDate.Text = dr_Selected.Item("EndDate")
            dtpEndDate.Value = dr_Selected.Item("EndDate")

        Else
            dtpEndDate.Value = Date.Today
            txtEndDate.Text = ""
        End If

        If DateCheck(dr_Selected.Item("DateOfBirth")) > Nothing Then
            txtDOB.Text = dr_Selected.Item("DateOfBirth")
            dtpDateOfBirth.Value = dr_Selected.Item("DateOfBirth")
        Else
            dtpDateOfBirth.Value = Date.Today
            txtDOB.Text = ""
        End If
        cmbTitle.Text = dr_Selected.Item("Title").ToString
        txtFirstname.Text = dr_Selected.Item("Firstname").ToString
        txtLastname.Text = dr_Selected.Item("Lastname").ToString
        txtPhoneNumber.Text = dr_Selected.Item("PhoneNumber").ToString
        txtEmail.Text = dr_Selected.Item("EmailAddress").ToString
        txtNQAId.Text = dr_Selected.Item("NQAId").ToString
        cmbQualification.Text = dr_Selected.Item("Qualification1").ToString
        cmbQualification2.Text = dr_Selected.Item("Qualification2").ToString
        cmbQualification3.Text = dr_Selected.Item("Qualification3").ToString
        txtOtherQualification.Text = dr_Selected.Item("QualificationOther").ToString
        cmbPositionType.Text = dr_Selected.Item("PositionType").ToString
        txtPositionTitle.Text = dr_Selected.Item("PositionTitle").ToString
        cmbRole.Text = dr_Selected.Item("RoleOfContact").ToString

        ' A positive KMUserID selects that user. Anything else clears the selection, so
        ' ValidateUserEntry will ask for a user before an update.
        If NumCheck(dr_Selected.Item("KMUserID")) > 0 Then
            cmbKMUsers.SelectedValue = dr_Selected.Item("KMUserID")
        Else
            cmbKMUsers.SelectedIndex = -1
        End If

        ' Once the record carries a personnel ID from the service, its link to a local user is
        ' locked. Calling ToString on DBNull gives "", so the second test does not throw even
        ' though Or evaluates both sides.
        If IsDBNull(dr_Selected.Item("CCMSPersonnelId")) Or dr_Selected.Item("CCMSPersonnelId").ToString.Length = 0 Then
            cmbKMUsers.Enabled = True
        Else
            cmbKMUsers.Enabled = False
        End If

        ' AndAlso skips the Boolean conversion when the column is DBNull; a null flag shows as
        ' unchecked.
        If Not dr_Selected.IsNull("IsContact") AndAlso dr_Selected.Item("IsContact") Then
            chkIsContact.Checked = True
        Else
            chkIsContact.Checked = False
        End If

        If Not dr_Selected.IsNull("IsKeyPersonnel") AndAlso dr_Selected.Item("IsKeyPersonnel") Then
            chkKeyPerson.Checked = True
        Else
            chkKeyPerson.Checked = False
        End If
        If Not dr_Selected.IsNull("IsAuthorisedPerson") AndAlso dr_Selected.Item("IsAuthorisedPerson") Then
            chkAuthPerson.Checked = True
        Else
            chkAuthPerson.Checked = False
        End If
        txtCCMSPersonnelId.Text = dr_Selected.Item("CCMSPersonnelId").ToString
        txtSPPersonnelId.Text = dr_Selected.Item("SPPersonnelId").ToString
        cmbRelationship.Text = dr_Selected.Item("Relationship").ToString
        txtAddr1.Text = dr_Selected.Item("AddressLine1").ToString
        txtAddr2.Text = dr_Selected.Item("AddressLine2").ToString
        txtOtherQualification.Text = dr_Selected.Item("QualificationOther").ToString
        txtPC.Text = dr_Selected.Item("PostCode").ToString
        txtSuburb.Text = dr_Selected.Item("Suburb").ToString
        cmbState.Text = dr_Selected.Item("State").ToString
        txtAuthorisationStatus.Text = dr_Selected.Item("AuthorisationStatus").ToString
        ' The label is hidden here and its text is not set. UpdateDataTableFromScreen stores
        ' IsCurrent as True only when that text reads "Current".
        lblISCurrent.Visible = False
        ' These three boxes are refilled from clsCentreDetails on every row change, replacing the
        ' generated ID that OnLoad may have put there.
        txtAuthorisedPersonFirstname.Text = clsCentreDetails.AuthorisedPersonnelFirstName
        txtAuthorisedPersonLastname.Text = clsCentreDetails.AuthorisedPersonnelLastName
        txtAuthorisedPersonID.Text = clsCentreDetails.AuthorisedPersonnelID
        ' The flags are cleared only after all controls are filled, so the control changes made
        ' while loading are not counted as user edits.
        formChanged = False
        Loading = False
        dr = dr_Selected
    End Sub
    ''' <summary>
    ''' Writes the edit controls into dr and returns True, or shows the exception message and
    ''' returns False. It needs a row loaded by RefreshScreen first.
    ''' </summary>
    Private Function UpdateDataTableFromScreen() As Boolean

        UpdateDataTableFromScreen = True
        Try

            ' The placeholder was accepted as Unchanged, so SetAdded is what makes the adapter
            ' insert it rather than skip it.
            If dr.IsNull("ID") Then
                If dr.RowState <> DataRowState.Added Then
                    dr.SetAdded()
                End If
            End If
            dr.Item("CCBApprovalID") = Me.txtCCBApprovalID.Text

            ' Dates are written only when the text holds a valid date. Blanking a date box
            ' therefore leaves the stored value as it was.
            If DateCheck(txtDOE.Text) > Nothing Then
                dr.Item("DateOfEffect") = txtDOE.Text
            End If

            If DateCheck(txtStartDate.Text) > Nothing Then
                dr.Item("StartDate") = txtStartDate.Text
            End If
            If DateCheck(txtEndDate.Text) > Nothing Then
                dr.Item("EndDate") = txtEndDate.Text
            End If
            If DateCheck(txtDOB.Text) > Nothing Then
                dr.Item("DateOfBirth") = txtDOB.Text
            End If

            dr.Item("Title") = cmbTitle.Text
            dr.Item("Firstname") = txtFirstname.Text
            dr.Item("Lastname") = txtLastname.Text
            dr.Item("PhoneNumber") = txtPhoneNumber.Text
            dr.Item("EmailAddress") = txtEmail.Text
            dr.Item("NQAId") = txtNQAId.Text
            dr.Item("Qualification1") = cmbQualification.Text
            dr.Item("Qualification2") = cmbQualification2.Text
            dr.Item("Qualification3") = cmbQualification3.Text
            dr.Item("QualificationOther") = txtOtherQualification.Text
            dr.Item("PositionType") = cmbPositionType.Text
            dr.Item("PositionTitle") = txtPositionTitle.Text
            dr.Item("RoleOfContact") = cmbRole.Text

            ' A blank or null user selection is stored as whatever NumCheck returns for it.
            dr.Item("KMUserID") = NumCheck(cmbKMUsers.SelectedValue)

            dr.Item("IsContact") = chkIsContact.Checked
            dr.Item("IsKeyPersonnel") = chkKeyPerson.Checked
            dr.Item("IsAuthorisedPerson") = chkAuthPerson.Checked


            dr.Item("CCMSPersonnelId") = txtCCMSPersonnelId.Text
            dr.Item("SPPersonnelId") = txtSPPersonnelId.Text

            dr.Item("AuthorisedPersonFirstname") = txtAuthorisedPersonFirstname.Text
            dr.Item("AuthorisedPersonLastname") = txtAuthorisedPersonLastname.Text
            dr.Item("AuthorisedPersonId") = txtAuthorisedPersonID.Text
            dr.Item("Relationship") = cmbRelationship.Text
            dr.Item("AddressLine1") = txtAddr1.Text
            dr.Item("AddressLine2") = txtAddr2.Text
            dr.Item("PostCode") = txtPC.Text
            dr.Item("Suburb") = txtSuburb.Text
            dr.Item("State") = cmbState.Text
            dr.Item("Status") = txtAuthorisationStatus.Text
            dr.Item("IsCurrent") = lblISCurrent.Text = "Current"


            ' After the placeholder becomes a real new row, a fresh null-ID placeholder is
            ' inserted at index 0, so Add New still finds a blank row at the top. The new row's
            ' Name uses one space ("Lee Ann"), unlike the two spaces from the query.
            If dr.IsNull("ID") Then
                dr.Item("Name") = txtLastname.Text & " " & txtFirstname.Text

                Dim dr_New As DataRow
                dr_New = dt_CCMSUsers.NewRow
                dr_New.Item("ID") = System.DBNull.Value
                ' The new placeholder carries a change stamp: today's date and the logged-on
                ' user's ID.
                dr_New.Item("ChgDate") = Today

                dr_New.Item("ChgUser") = clsCentreDetails.KMLoginUserID
                dt_CCMSUsers.Rows.InsertAt(dr_New, 0)
                ' Accepted so that the replacement placeholder is not saved on the next update.
                dr_New.AcceptChanges()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            UpdateDataTableFromScreen = False
        End Try
    End Function

    ''' <summary>
    ''' Sends the DataSet's pending changes through an adapter built for Approvals_Users. Exceptions
    ''' are not caught here; both callers wrap the call in their own Try.
    ''' </summary>
    Private Sub SaveToDB()
        Dim conMain As IDbConnection
        conMain = gblDBConnector.GetDBConnection
        Dim da As IDataAdapter
        da = gblDBConnector.BuildDataAdapter(conMain, "Select * from Approvals_Users", "Approvals_Users")
        da.Update(ds)
    End Sub

    ''' <summary>
    ''' Update flow: validate, make sure the record has a service-provider ID, send the one person
    ''' to the service and, only on "OK", write the controls into dr and save locally. The service's
    ''' return message is shown afterwards either way.
    ''' </summary>
    Private Sub butUpdateCCMS_Click(sender As Object, e As EventArgs) Handles butUpdateCCMS.Click
        Dim NewKey As String

        'Call validation routine 
        If ValidateUserEntry() = True Then
            ' A service-provider ID is generated only once, when the box is empty. For example,
            ' "BSC", user 7, "Ann", "Lee" gives "BSC_7_AnnL", cut to 20 characters. Str puts a
            ' leading space before positive numbers, which Trim removes.
            If txtSPPersonnelId.TextLength = 0 Then
                NewKey = cmbTypeOfCare.Text & "_" & Trim(Str(cmbKMUsers.SelectedValue)) & "_" &
                txtFirstname.Text & UCase(Mid(txtLastname.Text, 1, 1))
                txtSPPersonnelId.Text = Mid(NewKey, 1, 20)
            End If


            Dim service As New CCBApprovalInterface.FaCSIACCBApprovalInterface
            Dim inputs2 As New CCBApprovalInterface.UpdatePersonnel_Input
            Dim outputs2 As CCBApprovalInterface.UpdatePersonnel_Output
            ' The service call carries the centre's login as a username token, with a policy that
            ' applies the username-over-transport assertion.
            Dim tokenUpdate = New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
            service.SetClientCredential(tokenUpdate)
            ' Section 1: Setup our SOAP Policy and SOAP Token
            Dim soapPolicy As New Microsoft.Web.Services3.Design.Policy()
            soapPolicy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
            service.SetPolicy(soapPolicy)

            ' Section 2: Setting the target service URL
            service.Url = gblFaCSIA_URL
            ' Each request gets a fresh GUID as its transaction ID.
            inputs2.TransactionId = Guid.NewGuid.ToString
            inputs2.SourceSystemCode = gblSourceSystemCode

            ' Section 3: Setting the services parameters up
            inputs2.CCBApprovalId = txtCCBApprovalID.Text
            inputs2.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
            inputs2.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
            inputs2.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID
            ' The service takes a list of personnel, but this form always sends a one-element list
            ' built from the current controls.
            Dim AllPersonnel As New CCBApprovalInterface.UpdateAllPersonnel
            Dim ListOfAllPersonnel As New ArrayList
            ListOfAllPersonnel.Add(AllPersonnel)
            Dim DOEDate As Date

            ' Date of effect and start date are required. A non-date stops the update before
            ' anything is sent or saved.
            If Not IsDate(txtDOE.Text) Then
                MsgBox("Not a Date", MsgBoxStyle.OkOnly, "Date of Effect")
                Exit Sub
            End If
            DOEDate = DateCheck(txtDOE.Text)
            AllPersonnel.DoE = DOEDate
            AllPersonnel.DoESpecified = True
            Dim StartDate As Date

            If Not IsDate(txtStartDate.Text) Then
                MsgBox("Not a Date", MsgBoxStyle.OkOnly, "Start Date")
                Exit Sub
            End If

            StartDate = DateCheck(txtStartDate.Text)
            AllPersonnel.StartDate = StartDate
            AllPersonnel.StartDateSpecified = True

            ' End date and date of birth are optional. Their values come from the pickers, and the
            ' Specified flag follows each picker's Checked state.
            If IsDate(txtEndDate.Text) Then
                DateCheck(txtEndDate)
                AllPersonnel.EndDate = dtpEndDate.Value
                AllPersonnel.EndDateSpecified = dtpEndDate.Checked
            End If

            If IsDate(txtDOB.Text) Then
                DateCheck(txtDOB)
                AllPersonnel.DOB = dtpDateOfBirth.Value
                AllPersonnel.DOBSpecified = dtpDateOfBirth.Checked
            End If
            AllPersonnel.SPPersonnelId = txtSPPersonnelId.Text
            AllPersonnel.CCMSPersonnelId = txtCCMSPersonnelId.Text
            AllPersonnel.NqaId = txtNQAId.Text
            AllPersonnel.Relationship = cmbRelationship.Text

            AllPersonnel.Title = cmbTitle.Text
            AllPersonnel.FirstName = txtFirstname.Text
            AllPersonnel.LastName = txtLastname.Text
            AllPersonnel.PositionType = cmbPositionType.Text
            AllPersonnel.PositionTitle = txtPositionTitle.Text
            AllPersonnel.Role = cmbRole.Text
            AllPersonnel.EmailAddress = txtEmail.Text
            AllPersonnel.Qualification1 = cmbQualification.Text
            AllPersonnel.Qualification2 = cmbQualification2.Text
            AllPersonnel.Qualification3 = cmbQualification3.Text
            AllPersonnel.QualificationOther = txtOtherQualification.Text
            AllPersonnel.PhoneNumber = txtPhoneNumber.Text
            ' For carers, the three role flags are sent as empty strings instead of Y or N.
            If AllPersonnel.Relationship = "Carer" Then
                AllPersonnel.IsContact = ""
                AllPersonnel.IsKeyPerson = ""
                AllPersonnel.IsAuthorisedPerson = ""
            Else
                AllPersonnel.IsContact = If(chkIsContact.Checked, "Y", "N")
                AllPersonnel.IsKeyPerson = If(chkKeyPerson.Checked, "Y", "N")
                AllPersonnel.IsAuthorisedPerson = If(chkAuthPerson.Checked, "Y", "N")
            End If

            ' The address is sent for every relationship, not only for carers.
            Dim Address As New CCBApprovalInterface.Address
            Address.Building = txtAddr1.Text
            Address.Street = txtAddr2.Text
            Address.Suburb = txtSuburb.Text
            Address.State = cmbState.Text
            Address.Postcode = txtPC.Text
            AllPersonnel.Address = Address
            Try
                ' ToArray with the element type gives the typed array that the request property
                ' expects.
                inputs2.ListOfUpdateAllPersonnel = ListOfAllPersonnel.ToArray(GetType(CCBApprovalInterface.UpdateAllPersonnel))
                outputs2 = service.UpdatePersonnel(inputs2)
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try

            'Section 4: Field the return argument "Update Personnel_Output"
            If outputs2.ReturnMessage = "OK" Then
                ' If Updated OK then save to the database
                Try
                    If UpdateDataTableFromScreen() = True Then SaveToDB()
                Catch ex As Exception
                    MsgBox("Failed to Create a Valid Service Provider ID" & vbCr & "Please check that this user has a " & vbCr & "First Name, Last Name and is allocated to a DordaNia user ", vbOKOnly, "Opp - This Shouldn't Have Appeared")

                End Try
            End If

            ' The reply is shown after every completed call, whether or not it was "OK".
            MsgBox(outputs2.ReturnMessage)

        End If

    End Sub

    ''' <summary>
    ''' Carers get the address group, and the required-field asterisks for position type, role and
    ''' phone are hidden.
    ''' </summary>
    Private Sub cmbRelationship_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRelationship.SelectedIndexChanged
        gpbCarerAddress.Visible = cmbRelationship.Text = "Carer"
        lblPositionTypeAsterisk.Visible = cmbRelationship.Text <> "Carer"
        lblRoleAsterisk.Visible = cmbRelationship.Text <> "Carer"
        lblPhoneAsterisk.Visible = cmbRelationship.Text <> "Carer"
    End Sub

    ''' <summary>
    ''' The picker's short date is parsed back and reformatted as dd/MM/yyyy, with leading zeros on
    ''' day and month, because ValidateUserEntry accepts only that exact pattern. The three handlers
    ''' below do the same for their own boxes.
    ''' </summary>
    Private Sub dtpDateOfEffect_ValueChanged(sender As Object, e As EventArgs) Handles dtpDateOfEffect.ValueChanged
        Dim d As Date
        txtDOE.Text = dtpDateOfEffect.Value.ToShortDateString()
        If IsDate(txtDOE.Text) Then
            d = txtDOE.Text
            txtDOE.Text = d.ToString("dd/MM/yyyy")
        End If
    End Sub

    Private Sub dtpStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartDate.ValueChanged
        Dim d As Date
        txtStartDate.Text = dtpStartDate.Value.ToShortDateString()
        If IsDate(txtStartDate.Text) Then
            d = txtStartDate.Text
            txtStartDate.Text = d.ToString("dd/MM/yyyy")
        End If
    End Sub


    Private Sub dtpDateOfBirth_ValueChanged(sender As Object, e As EventArgs) Handles dtpDateOfBirth.ValueChanged
        Dim d As Date
        txtDOB.Text = dtpDateOfBirth.Value.ToShortDateString()
        If IsDate(txtDOB.Text) Then
            d = txtDOB.Text
            txtDOB.Text = d.ToString("dd/MM/yyyy")
        End If
    End Sub

    Private Sub dtpEndDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpEndDate.ValueChanged
        Dim d As Date
        txtEndDate.Text = dtpEndDate.Value.ToShortDateString()
        If IsDate(txtEndDate.Text) Then
            d = txtEndDate.Text
            txtEndDate.Text = d.ToString("dd/MM/yyyy")
        End If
    End Sub

    Private Sub DataGridView1_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DataGridView1.RowValidating
        If formChanged AndAlso DataGridView1.ContainsFocus Then
            CancelRow = -1

            If CancelRow >= 0 Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' While the form is not opening, each grid selection reloads the controls from the selected
    ''' row. A pending edit only produces a notice, then is overwritten by the newly selected row.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If FormOpeningForFirstTime = 0 Then
            If formChanged Then
                MsgBox("Form Has Changed")
            End If

            Dim dr As DataRow = Nothing
            If DataGridView1.SelectedRows.Count > 0 Then
                ' The grid is bound through a BindingSource, so each item is a DataRowView; its
                ' Row is the underlying DataRow that RefreshScreen stores in dr.
                dr = CType(DataGridView1.SelectedRows(0).DataBoundItem, DataRowView).Row
            End If
            If Not dr Is Nothing Then
                Call RefreshScreen(dr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Selects grid row 0, the null-ID placeholder. The resulting SelectionChanged loads blank
    ''' fields, and the next update inserts them as a new record.
    ''' </summary>
    Private Sub btnAddNew_Click(sender As Object, e As EventArgs) Handles btnAddNew.Click
        CancelRow = -1
        If CancelRow < 0 Then
            DataGridView1.CurrentRow.Selected = False
            DataGridView1.Rows(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Maps the selected care type to the centre's matching approval ID. The OSHC blank entry or
    ''' any other text clears the box.
    ''' </summary>
    Private Sub cmbTypeOfCare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTypeOfCare.SelectedIndexChanged
        Select Case cmbTypeOfCare.Text
            Case "LDC"
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDLDC.ToString
            Case "OCC"
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDOCC.ToString
            Case "PS"
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDPS.ToString
            Case "BSC"
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDBSC.ToString
            Case "ASC"
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDASC.ToString
            Case "VAC"
                txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDVAC.ToString
            Case Else
                txtCCBApprovalID.Text = ""
        End Select

    End Sub

    ''' <summary>
    ''' Checks, in order: user selected, date of effect, start date, optional end date, first name,
    ''' last name, phone and first qualification. It stops at the first failure, tints that control
    ''' with ErrorColour and focuses it. Date of birth is not checked here.
    ''' </summary>
    Private Function ValidateUserEntry() As Boolean
        ValidateUserEntry = True
        ' This only checks that the combo's display text is not empty.
        If cmbKMUsers.Text.Length = 0 Then
            MsgBox("Not Assigned to a DordaNia User", MsgBoxStyle.OkOnly, "Assign KM User")
            cmbKMUsers.Focus()
            ValidateUserEntry = False
            Exit Function
        End If
        Try
            Dim dd As Date
            ' TryParseExact needs exactly two-digit day and month and a four-digit year. The "/"
            ' in the pattern stands for the current culture's date separator, so text without
            ' leading zeros fails.
            If Not DateTime.TryParseExact(txtDOE.Text.ToString, "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture,
            Globalization.DateTimeStyles.None, dd) Then

                txtDOE.BackColor = ErrorColour()
                txtDOE.Focus()
                ValidateUserEntry = False
                Exit Function
            End If

            Try
                If Not DateTime.TryParseExact(txtStartDate.Text.ToString, "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture,
                Globalization.DateTimeStyles.None, dd) Then
                    txtStartDate.BackColor = ErrorColour()
                    txtStartDate.Focus()
                    ValidateUserEntry = False
                    Exit Function

                End If
                ' An empty end date is allowed; a non-empty one must match the same pattern.
                If txtEndDate.Text.ToString.Length > 0 Then
                    If Not DateTime.TryParseExact(txtEndDate.Text.ToString, "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture,
                Globalization.DateTimeStyles.None, dd) Then
                        txtEndDate.BackColor = ErrorColour()
                        txtEndDate.Focus()
                        ValidateUserEntry = False
                        Exit Function

                    End If
                End If
                If txtFirstname.Text.Length = 0 Then
                    txtFirstname.BackColor = ErrorColour()
                    txtFirstname.Focus()
                    ValidateUserEntry = False
                    Exit Function
                End If
                If txtLastname.Text.Length = 0 Then
                    txtLastname.BackColor = ErrorColour()
                    txtLastname.Focus()
                    ValidateUserEntry = False
                    Exit Function
                End If
                If txtPhoneNumber.Text.Length = 0 Then
                    txtPhoneNumber.BackColor = ErrorColour()
                    txtPhoneNumber.Focus()
                    ValidateUserEntry = False
                    Exit Function
                End If
                If cmbQualification.Text.Length = 0 Then
                    cmbQualification.BackColor = ErrorColour()
                    cmbQualification.Focus()
                    ValidateUserEntry = False
                    Exit Function
                End If



            Catch ex As Exception
                MsgBox("Check Date Format of Start_Date", MsgBoxStyle.OkOnly, "What!")
            End Try
        Catch ex As Exception
            MsgBox("Check Date Format of Date_of_Effect", MsgBoxStyle.OkOnly, "What!")
        End Try

    End Function

    ''' <summary>
    ''' Highlight colour that ValidateUserEntry uses for failed fields.
    ''' </summary>
    Private Function ErrorColour() As System.Drawing.Color
        ErrorColour = Color.MistyRose
    End Function

    ''' <summary>
    ''' Resets the validation tint when the mouse leaves any of the nine checked controls. sender is
    ''' late-bound, so backcolor is resolved at run time.
    ''' </summary>
    Private Sub ChangeBackcolorWhite(sender As Object, e As EventArgs) Handles txtLastname.MouseLeave,
      txtFirstname.MouseLeave, txtPhoneNumber.MouseLeave, cmbQualification.MouseLeave,
        cmbKMUsers.MouseLeave, txtDOB.MouseLeave, txtDOE.MouseLeave, txtStartDate.MouseLeave, txtEndDate.MouseLeave

        sender.backcolor = Color.White
    End Sub

    ''' <summary>
    ''' Rebuilds the local approval users from the service for the approval ID shown. If the service
    ''' returns no approval, it stops before deleting anything. Otherwise it deletes every stored
    ''' row with ID &gt; 0, adds only people marked current, and saves through SaveToDB.
    ''' </summary>
    Private Sub butSynchronizeAll_Click(sender As Object, e As EventArgs) Handles butSynchronizeAll.Click

        ' The approval ID comes from the care-type selection, so a blank OSHC selection stops
        ' here.
        If txtCCBApprovalID.Text.Length = 0 Then
            MsgBox("Type of Care needs to be selected", MsgBoxStyle.OkOnly, "Type Of Care")
            Exit Sub
        End If
        Dim conMain As IDbConnection
        Dim conCmd As MySqlCommand

        Try
            conMain = gblDBConnector.GetDBConnection

            conMain.Open()
            conCmd = gblDBConnector.GetCommand
            conCmd.Connection = conMain
            ' Every stored row is deleted once the service has returned the approval, below. If
            ' the save then fails, the rows are already gone and nothing restores them.
            conCmd.CommandText = "Delete from Approvals_Users where ID > 0 "

        Catch ex As Exception

        End Try

        Dim service = New CCBApprovalInterface.FaCSIACCBApprovalInterface
        Dim inputs1 As New CCBApprovalInterface.QueryCCBApproval_Input
        Dim outputs1 As New CCBApprovalInterface.QueryCCBApproval_Output
        Dim soapPolicy As New Microsoft.Web.Services3.Design.Policy()
        soapPolicy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
        Dim token = New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
        service.SetClientCredential(token)
        service.SetPolicy(soapPolicy)
        service.Url = gblFaCSIA_URL
        inputs1.TransactionId = Guid.NewGuid.ToString
        inputs1.SourceSystemCode = gblSourceSystemCode
        inputs1.CCBApprovalId = txtCCBApprovalID.Text

        Try
            outputs1 = service.QueryCCBApproval(inputs1)
            Dim Approval As New CCBApprovalInterface.Approval
            Dim authorisedPerson As New CCBApprovalInterface.AllPersonnel
            Dim address As New CCBApprovalInterface.Address
            ' A Nothing approval means the service found no record; the delete below is not run in
            ' that case.
            Approval = outputs1.Approval

            If IsNothing(Approval) Then
                MsgBox("No Records Found")

                Exit Sub
            End If
            conCmd.ExecuteNonQuery()

            Dim i As Integer = 0
            ' The progress bar counts every person returned, including those skipped because they
            ' are not current.
            ProgressBar1.Maximum = Approval.ListOfAllPersonnel.Length
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True
            Dim conMain2 As New MySqlConnection(gblConnectionString)
            Dim da = New MySqlDataAdapter("Select * From Approvals_Users", conMain2)
            For Each authorisedPerson In Approval.ListOfAllPersonnel
                ProgressBar1.Value += 1


                ' DoEvents lets the form repaint the progress bar during the loop.
                Application.DoEvents()
                ' Rows are added to an Approvals_Users table in ds that is separate from the
                ' CCMSUsers table the grid shows, so the grid keeps showing the pre-synchronise
                ' rows.
                da.FillSchema(ds, SchemaType.Source, "Approvals_Users")
                da.Fill(ds, "Approvals_Users")
                Dim dr As DataRow
                If authorisedPerson.Current = "Y" Then
                    dr = ds.Tables("Approvals_Users").NewRow
                    ' Start and end dates are first stored as short-date text. They are replaced
                    ' by the service's Date values further down when the matching Specified flag
                    ' is set.
                    dr.Item("StartDate") = authorisedPerson.StartDate.ToShortDateString
                    dr.Item("EndDate") = authorisedPerson.EndDate.ToShortDateString
                    dr.Item("CCBApprovalID") = Approval.CCBApprovalId
                    dr.Item("AuthorisedPersonId") = authorisedPerson.AuthorisedPersonId
                    dr.Item("AuthorisedPersonFirstname") = authorisedPerson.AuthorisedPersonFirstName
                    dr.Item("AuthorisedPersonLastname") = authorisedPerson.AuthorisedPersonLastName
                    dr.Item("SPPersonnelId") = authorisedPerson.SPPersonnelId
                    dr.Item("CCMSPersonnelId") = authorisedPerson.CCMSPersonnelId
                    ' Only the first address is kept. A missing or empty address list stores empty
                    ' strings.
                    If Not (authorisedPerson.Address Is Nothing) AndAlso authorisedPerson.Address.Length > 0 Then
                        dr.Item("AddressLine1") = authorisedPerson.Address(0).Building
                        dr.Item("AddressLine2") = authorisedPerson.Address(0).Street
                        dr.Item("PostCode") = authorisedPerson.Address(0).Postcode
                        dr.Item("State") = authorisedPerson.Address(0).State
                        dr.Item("Suburb") = authorisedPerson.Address(0).Suburb
                    Else
                        dr.Item("AddressLine1") = ""
                        dr.Item("AddressLine2") = ""
                        dr.Item("PostCode") = ""
                        dr.Item("State") = ""
                        dr.Item("Suburb") = ""
                    End If
                    dr.Item("EmailAddress") = authorisedPerson.EmailAddress
                    dr.Item("Firstname") = authorisedPerson.FirstName
                    dr.Item("Lastname") = authorisedPerson.LastName
                    dr.Item("NQAId") = authorisedPerson.NqaId
                    dr.Item("QualificationOther") = authorisedPerson.QualificationOther
                    dr.Item("PhoneNumber") = authorisedPerson.PhoneNumber
                    dr.Item("PositionTitle") = authorisedPerson.PositionTitle
                    dr.Item("PositionType") = authorisedPerson.PositionType
                    dr.Item("Qualification1") = authorisedPerson.Qualification1
                    dr.Item("Qualification2") = authorisedPerson.Qualification2
                    dr.Item("Qualification3") = authorisedPerson.Qualification3
                    dr.Item("Relationship") = authorisedPerson.Relationship
                    dr.Item("RoleOfContact") = authorisedPerson.Role
                    dr.Item("Title") = authorisedPerson.Title
                    ' Only "Y" maps to True; any other value, including empty, stores False.
                    dr.Item("IsContact") = If(authorisedPerson.IsContact = "Y", True, False)
                    dr.Item("IsKeyPersonnel") = If(authorisedPerson.IsKeyPerson = "Y", True, False)
                    dr.Item("IsAuthorisedPerson") = If(authorisedPerson.IsAuthorisedPerson = "Y", True, False)
                    dr.Item("AuthorisationStatus") = authorisedPerson.AuthorisationStatus
                    dr.Item("IsCurrent") = If(authorisedPerson.Current = "Y", True, False)
                    If authorisedPerson.DOBSpecified Then
                        dr.Item("DateOfBirth") = authorisedPerson.DOB
                    End If
                    If authorisedPerson.DoESpecified Then
                        dr.Item("DateOfEffect") = authorisedPerson.DoE
                    End If
                    If authorisedPerson.StartDateSpecified Then
                        dr.Item("StartDate") = authorisedPerson.StartDate
                    End If
                    If authorisedPerson.EndDateSpecified Then
                        dr.Item("EndDate") = authorisedPerson.EndDate
                    End If
                    If dr.RowState = DataRowState.Detached Then
                        ds.Tables("Approvals_Users").Rows.Add(dr)
                    End If
                End If
                i += 1
            Next authorisedPerson
            ' All new rows are saved in one SaveToDB call after the loop. An exception here lands
            ' in the Catch below, after the delete has already run.
            SaveToDB()

            MsgBox("Synchronise Complete")
            ProgressBar1.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub TestDelete()
        Dim conMain As IDbConnection
        Dim conMain2 As MySqlConnection
        Try
            conMain2 = New MySqlConnection(gblConnectionString)
            Dim da2 = New MySqlDataAdapter("Select * From ApprovalsUsers", conMain2)
            da2.FillSchema(ds, SchemaType.Source, "ApprovalsUsers")
            da2.Fill(ds, "ApprovalsUsers")
            Using tbl As DataTable = ds.Tables("ApprovalsUsers")
                For Each drow As DataRow In tbl.Rows
                    drow.Delete()
                Next
                conMain = gblDBConnector.GetDBConnection
                Dim da3 As IDataAdapter = gblDBConnector.BuildDataAdapter(conMain, "select * from ApprovalsUsers", "ApprovalsUsers")
                da3.Update(ds)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, , "User Details Not Updated")
        End Try
        SaveToDB()
    End Sub

    Private Sub txtFirstname_TextChanged(sender As Object, e As EventArgs) Handles txtFirstname.TextChanged

    End Sub

    Private Sub frmCCMSApprovalUsers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
