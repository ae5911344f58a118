' Lets a user fetch the personnel list for a centre's CCB approval from the CCMS web service and
' merge it into the local Approvals_Users table. OnLoad picks the approval ID from the centre type
' and binds the KM user list to the grid's dropdown. For OSHC centres the ID stays blank until a
' care type is chosen in cmbTypeOfCare. The synchronise button reloads Approvals_Users from the
' database, merges each returned person into it, saves through SaveToDB and rebinds GridEX1. The
' dataset ds is shared by all of these and holds both the KM_Users and the Approvals_Users tables.
Imports EVNEFEN.CCBApprovalInterface
Imports System.Data.Common
Public Class frmUserAllocation
    Inherits System.Windows.Forms.Form

    Private ds As New DataSet
    Private dt_CCMSUsers As New DataTable
    Private dt_KMUsers As DataTable
    Private dt_Find As DataTable
    Private bNewRecord As Boolean
    Private KMSelectedUserID As Integer
    Private SelectedApprovalID As String
    Private dr_CCMSUser As DataRow

    ''' <summary>
    ''' MyBase.OnLoad runs first, so the Load event fires before the approval ID and the dropdown
    ''' data are set.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Dim cmd As String
        Dim ApprovalID As String = ""
        Select Case clsCentreDetails.CentreType
            Case Is = TypeOfCentre.LongDayCare
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC
                lblTOC.Text = "Long Day Care"
            Case Is = TypeOfCentre.Occasional
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC
                lblTOC.Text = "Occasional Care"
            ' OSHC sets no ApprovalID, so the text box stays empty. Only care types with a
            ' non-blank ID are offered: if only the BSC and VAC IDs are set, the list holds
            ' "Before" and "Vacational".
            Case Is = TypeOfCentre.OSHC
                If Trim(clsCentreDetails.ServiceCCBApprovalIDBSC) <> "" Then
                    cmbTypeOfCare.Items.Add("Before")
                End If

                If Trim(clsCentreDetails.ServiceCCBApprovalIDASC) <> "" Then
                    cmbTypeOfCare.Items.Add("After")
                End If

                If Trim(clsCentreDetails.ServiceCCBApprovalIDVAC) <> "" Then
                    cmbTypeOfCare.Items.Add("Vacational")
                End If
                lblTOC.Text = "Outside School Hours Care"
            Case Is = TypeOfCentre.PreSchool
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDPS
                lblTOC.Text = "PreSchool"
        End Select

        txtCCBApprovalID.Text = ApprovalID
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            cmbTypeOfCare.Visible = True
        Else
            cmbTypeOfCare.Visible = False
        End If

        '---Set up KM User List
        Dim KMUserTbl As DataTable
        ' The two-space join gives display names such as "Jo  Smith", sorted by surname and then
        ' first name. KMUserID is exposed for the dropdown's value column.
        cmd = "Select UserDetails.ID as KMUserID, UserDetails.FirstName & '  ' & UserDetails.Surname as KMUserName from UserDetails Order by UserDetails.Surname, UserDetails.Firstname"
        KMUserTbl = Vars.gblDBConnector.GetDataTable(cmd)
        KMUserTbl.TableName = "KM_Users"
        ds.Tables.Add(KMUserTbl)

        ' The dropdown is bound to the dataset by table name, so KM_Users must be added to ds
        ' before this call.
        GridEX1.DropDowns("DropDownKMUserName").SetDataBinding(ds, KMUserTbl.TableName)
        GridEX1.DropDowns("DropDownKMUserName").AutoSizeColumns()

    End Sub


    Private Sub butSynchronizeAll_Click(sender As Object, e As EventArgs) Handles butSynchronizeAll.Click
        ' This guards the OSHC case where no care type has been picked yet, as well as any centre
        ' whose approval ID is blank.
        If txtCCBApprovalID.Text.Length = 0 Then
            MsgBox("Opps - You had better fix that.", , "No CCB Approval ID ")
            Exit Sub
        End If
        '---Call CCMS via soap to get user details.

        Dim CCBServiceProxy As New CCBApprovalInterface.FaCSIACCBApprovalInterface
        Dim QueryInput As New CCBApprovalInterface.QueryCCBApproval_Input
        Dim QueryOutput As New CCBApprovalInterface.QueryCCBApproval_Output

        ' Username-over-transport sends the CCMS login and password in a username token attached
        ' to every call this proxy makes.
        Dim CredentialsAssertion As New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion()
        Dim CredentialsPolicy As Microsoft.Web.Services3.Design.Policy = New Microsoft.Web.Services3.Design.Policy(New Microsoft.Web.Services3.Design.PolicyAssertion() {})
        CredentialsPolicy.Assertions.Add(CredentialsAssertion)

        Dim clientTok As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)

        CCBServiceProxy.SetClientCredential(clientTok)
        CCBServiceProxy.SetPolicy(CredentialsPolicy)
        CCBServiceProxy.Url = gblFaCSIA_URL

        ' Each query carries a fresh GUID as its transaction ID.
        QueryInput.TransactionId = Guid.NewGuid.ToString
        QueryInput.SourceSystemCode = gblSourceSystemCode
        QueryInput.CCBApprovalId = txtCCBApprovalID.Text
        Try
            ' The table is reloaded from the database on every sync. It replaces any earlier
            ' Approvals_Users table in ds, so grid edits that were not saved are dropped.
            dt_CCMSUsers = New DataTable
            Vars.gblDBConnector.FillDataTable(dt_CCMSUsers, "Select * from Approvals_Users")
            dt_CCMSUsers.TableName = "Approvals_Users"
            If ds.Tables.Contains("Approvals_Users") Then
                ds.Tables.Remove("Approvals_Users")
            End If
            ds.Tables.Add(dt_CCMSUsers)

            QueryOutput = CCBServiceProxy.QueryCCBApproval(QueryInput)
            '---loop through the person list and to find a match for person ID
            Dim ApprovalDetails As New CCBApprovalInterface.Approval
            Dim CCMSUser As New CCBApprovalInterface.AllPersonnel
            Dim CCMSAddress As New CCBApprovalInterface.Address
            ApprovalDetails = QueryOutput.Approval
            Dim NumberPresent As Integer = 0
            ' Each returned person is matched first on CCMSPersonnelId. If no row matches and the
            ' SP ID is not blank, the lookup falls back to SPPersonnelId. For example, CCMS ID
            ' "123" with no match and SP ID "SP9" with a match updates the SP9 row. A person with
            ' no match on either ID gets a new row.
            For Each CCMSUser In ApprovalDetails.ListOfAllPersonnel
                Dim dr_Finduser As DataRow()
                '----Get DataRow ByCCMSPersonnelID
                dr_Finduser = dt_CCMSUsers.Select("CCMSPersonnelId='" & CCMSUser.CCMSPersonnelId & "'")
                If dr_Finduser.Length = 0 AndAlso Trim(CCMSUser.SPPersonnelId) <> "" Then
                    dr_Finduser = dt_CCMSUsers.Select("SPPersonnelId='" & CCMSUser.SPPersonnelId & "'")
                End If


                Dim ThisAllocation As DataRow
                If dr_Finduser.Length > 0 Then
                    '-- User already present update the row
                    ThisAllocation = dr_Finduser(0)
                Else
                    '---NewUser
                    ThisAllocation = dt_CCMSUsers.NewRow
                End If

                '---Update row
                ThisAllocation("CCBApprovalID") = ApprovalDetails.CCBApprovalId
                ThisAllocation("AuthorisedPersonId") = CCMSUser.AuthorisedPersonId
                ThisAllocation("AuthorisedPersonFirstname") = CCMSUser.AuthorisedPersonFirstName
                ThisAllocation("AuthorisedPersonLastname") = CCMSUser.AuthorisedPersonLastName
                ThisAllocation("SPPersonnelId") = CCMSUser.SPPersonnelId
                ThisAllocation("CCMSPersonnelId") = CCMSUser.CCMSPersonnelId

                ' Only the first address is copied. When the list is missing or empty, an existing
                ' row keeps its old address columns.
                If Not CCMSUser.Address Is Nothing Then
                    If CCMSUser.Address.Length > 0 Then
                        ThisAllocation("AddressLine1") = CCMSUser.Address(0).Building
                        ThisAllocation("AddressLine2") = CCMSUser.Address(0).Street
                        ThisAllocation("PostCode") = CCMSUser.Address(0).Postcode
                        ThisAllocation("State") = CCMSUser.Address(0).State
                        ThisAllocation("Suburb") = CCMSUser.Address(0).Suburb
                    End If
                End If


                ThisAllocation("EmailAddress") = CCMSUser.EmailAddress
                ThisAllocation("Firstname") = CCMSUser.FirstName
                ThisAllocation("Lastname") = CCMSUser.LastName
                ThisAllocation("NQAId") = CCMSUser.NqaId
                ThisAllocation("QualificationOther") = CCMSUser.QualificationOther
                ThisAllocation("PhoneNumber") = CCMSUser.PhoneNumber
                ThisAllocation("PositionTitle") = CCMSUser.PositionTitle
                ThisAllocation("PositionType") = CCMSUser.PositionType
                ThisAllocation("Qualification1") = CCMSUser.Qualification1
                ThisAllocation("Qualification2") = CCMSUser.Qualification2
                ThisAllocation("Qualification3") = CCMSUser.Qualification3
                ThisAllocation("Relationship") = CCMSUser.Relationship

                ThisAllocation("RoleOfContact") = CCMSUser.Role
                ThisAllocation("Title") = CCMSUser.Title
                ' The Y/N flags become booleans: only "Y" gives True, and any other value,
                ' including Nothing, gives False.
                ThisAllocation("IsContact") = CCMSUser.IsContact = "Y"
                ThisAllocation("IsKeyPersonnel") = CCMSUser.IsKeyPerson = "Y"
                ThisAllocation("IsAuthorisedPerson") = CCMSUser.IsAuthorisedPerson = "Y"

                ThisAllocation("AuthorisationStatus") = CCMSUser.AuthorisationStatus

                ' A DOB that the service does not mark as specified leaves the column unchanged
                ' instead of writing a default date.
                If CCMSUser.DOBSpecified Then
                    ThisAllocation("DOB") = CCMSUser.DOB
                End If

                ' Only rows made by NewRow are still detached. Rows found by Select already belong
                ' to the table and are only modified in place.
                If ThisAllocation.RowState = DataRowState.Detached Then
                    dt_CCMSUsers.Rows.Add(ThisAllocation)
                End If

                NumberPresent = NumberPresent + 1
            Next

            ' The save happens only when the whole loop succeeds. Any exception, from the service
            ' or from a missing column, is shown in a message box, and the grid is then bound to
            ' whatever table ds holds.
            SaveToDB()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' DataMember is set before DataSource so the grid binds to the Approvals_Users table.
        GridEX1.DataMember = "Approvals_Users"
        GridEX1.DataSource = ds.Tables("Approvals_Users")

    End Sub
    ''' <summary>
    ''' Writes the pending inserts and updates in ds back through an adapter built over "Select *
    ''' from Approvals_Users". It is used both after a sync and from the Save button.
    ''' </summary>
    Private Sub SaveToDB()

        '---Save the datatable to the DB.
        Dim da As DbDataAdapter = Vars.gblDBConnector.GetDataAdapter
        Dim DBCon As IDbConnection = Vars.gblDBConnector.GetDBConnection

        da = Vars.gblDBConnector.BuildDataAdapter(DBCon, "Select * from Approvals_Users", "Approvals_Users")

        ' Update writes only rows whose RowState is Added, Modified or Deleted, so unchanged rows
        ' cause no database work.
        da.Update(ds)
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        '--- Save the user allocations from the dataset.
        Try
            ' Errors from the adapter, such as a database failure, are shown instead of being
            ' thrown.
            SaveToDB()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The approval ID and the label follow the chosen care type. Picking "After" loads
    ''' ServiceCCBApprovalIDASC and shows "After School Care". The next sync then queries that
    ''' approval.
    ''' </summary>
    Private Sub cmbTypeOfCare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTypeOfCare.SelectedIndexChanged
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            Select Case cmbTypeOfCare.Text
                Case Is = "Before"
                    txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDBSC
                    lblTOC.Text = "Before School Care"
                Case Is = "After"
                    txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDASC
                    lblTOC.Text = "After School Care"
                Case Is = "Vacational"
                    txtCCBApprovalID.Text = clsCentreDetails.ServiceCCBApprovalIDVAC
                    lblTOC.Text = "Vacational Care"
            End Select
        End If
    End Sub
    Private Sub frmUserAllocation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
