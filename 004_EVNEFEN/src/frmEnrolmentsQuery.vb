' Looks up one enrolment on the CCMS enrolment web service, shows the first result on the form,
' and can copy it into the local CCMSEnrolments table or delete it from there. btnQuery chooses
' the approval ID from the centre type, and for OSHC from the chosen type of care. QueryFromFacsia
' then pages through the service, and the first enrolment returned is kept in SelectedEnrolment.
' The import, select-import and delete buttons all work on SelectedEnrolment, so each of them does
' nothing until a query has found an enrolment. Import matches the parent and child to local
' Families and Children rows by CRN and date of birth, or lets login user 1001 pick them, and
' ImportEnrolment then writes one insert.
Imports EVNEFEN.CCMSEnrolmentInterface
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens
Imports MySql.Data.MySqlClient

Public Class frmEnrolmentsQuery
    ''' <summary>
    ''' Only btnQuery sets this, and only when the query finds something. It is never cleared, so
    ''' after a later failed or empty query the buttons still act on the previously found enrolment.
    ''' </summary>
    Private SelectedEnrolment As Enrolment

    Private Sub btnQuery_Click(sender As Object, e As EventArgs) Handles btnQuery.Click
        Dim approvalId As String = Nothing
        ' For FamilyDayCare and Nanny no case matches, so approvalId stays Nothing and the
        ' query is sent without an approval ID.
        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare
                approvalId = clsCentreDetails.CCSServiceID
            Case TypeOfCentre.Occasional
                approvalId = clsCentreDetails.ServiceCCBApprovalIDOCC
            Case TypeOfCentre.PreSchool
                approvalId = clsCentreDetails.ServiceCCBApprovalIDPS
            Case TypeOfCentre.OSHC
                ' OSHC needs a type of care because each of BSC, ASC and VAC has its own approval
                ' ID. An empty combo stops here, before any service call.
                If cmbTypeOfCare.Text = "" Then
                    MsgBox("Please Select a Valid Type of Care Before Synchronising - Thank You", MsgBoxStyle.OkOnly, "Type of Care")
                    Exit Sub
                End If

                ' Any text other than the three listed codes leaves approvalId as Nothing.
                Select Case cmbTypeOfCare.SelectedItem.ToString
                    Case "BSC"
                        approvalId = clsCentreDetails.ServiceCCBApprovalIDBSC
                    Case "ASC"
                        approvalId = clsCentreDetails.ServiceCCBApprovalIDASC
                    Case "VAC"
                        approvalId = clsCentreDetails.ServiceCCBApprovalIDVAC
                End Select
        End Select
        ' The enrolment ID is uppercased before sending. Nothing back means QueryFromFacsia has
        ' already shown an error, so only an empty list reaches the "not found" message below.
        Dim lstData As ArrayList = QueryFromFacsia(UCase(txtEnrolmentID.Text), approvalId)
        If lstData IsNot Nothing AndAlso lstData.Count > 0 Then
            ' Only the first enrolment is shown and kept, even when several pages came back.
            Dim enrolment As Enrolment = CType(lstData(0), Enrolment)
            ' Optional dates are shown only when their Specified flag is set. The escaped slash in
            ' the format gives a literal "/" whatever the culture's date separator is.
            txtDeemedExit.Text = If(enrolment.DeemedExitDateSpecified, enrolment.DeemedExitDate.ToString("dd\/MM\/yyyy"), "")
            txtEndDate.Text = If(enrolment.EndDateSpecified, enrolment.EndDate.ToString("dd\/MM\/yyyy"), "")
            txtStartDate.Text = enrolment.StartDate.ToString("dd\/MM\/yyyy")
            txtStatus.Text = enrolment.Status
            txtType.Text = enrolment.Type

            ' Builds the read-only summary. Both "Client ID" lines share one label: the first is
            ' the child's service client ID, the second the guardian's.
            Dim Line As String = ""
            Line = "Child Name: " & enrolment.ChildFirstName & " " & enrolment.ChildMiddleName & " " & enrolment.ChildLastName & " " & enrolment.ChildCRN & vbCrLf
            Line = Line & "Client DOB: " & enrolment.ChildDateOfBirth.ToString("dd\/MM\/yyyy") & vbCrLf
            Line = Line & "Client ID: " & enrolment.ChildServiceClientId & vbCrLf
            Line = Line & "Guardian Name: " & enrolment.ParentGuardianFirstName & " " & enrolment.ParentGuardianMiddleName & " " & enrolment.ParentGuardianLastName & " " & enrolment.ParentGuardianCRN & vbCrLf
            Line = Line & "Guardian DOB: " & enrolment.ParentGuardianDateOfBirth.ToString("dd\/MM\/yyyy") & vbCrLf
            Line = Line & "Client ID: " & enrolment.ParentGuardianServiceClientId & vbCrLf
            Line = Line & "Enrolment Type: " & enrolment.Type & vbCrLf
            txtComment.Text = Line
            SelectedEnrolment = enrolment
            ' The delete button is shown only when the centre's KMLoginPassword, uppercased,
            ' equals this fixed string. The check is made again on every successful query.
            If UCase(clsCentreDetails.KMLoginPassword) = "PLACEHOLDER_PASSWORD" Then
                butDelete.Visible = True
            Else
                butDelete.Visible = False
            End If
        ElseIf lstData IsNot Nothing Then
            MsgBox("Enrolment not found")
        End If

    End Sub
    ''' <summary>
    ''' Returns Nothing when the service URL is blank, when a call throws, or when a page's
    ''' ReturnMessage is not "OK". Otherwise it returns every enrolment from every page, which may
    ''' be an empty list.
    ''' </summary>
    Private Function QueryFromFacsia(EnrolmentID As String, approvalId As String) As ArrayList
        Dim queryFromString As DateTime = DateTime.Now
        Dim queryToString As DateTime = DateTime.Now

        Dim strloginid As String = clsCentreDetails.CCMSLoginID
        Dim strPassword As String = clsCentreDetails.CCMSPassword

        If Trim(modPublicVars.gblFaCSIA_URL) = "" Then
            MsgBox("Government URL Not Provided - Goto Setting then Database Location", MsgBoxStyle.OkOnly, "Logon Details Required")
            Return Nothing
        End If

        ' The policy and the plain-text UsernameToken together carry the CCMS login ID and
        ' password with each request made through objFaCSIAEnrolment.
        Dim objPolicy As New Policy()
        objPolicy.Assertions.Add(New UsernameOverTransportAssertion())

        Dim objFaCSIAEnrolment As New FaCSIAEnrolmentInterface()

        Dim objRequest As New QueryEnrolments_Input
        Dim objResponse As New QueryEnrolments_Output
        Dim objEnrolment As New Enrolment
        Dim objToken As New UsernameToken(strloginid, strPassword, PasswordOption.SendPlainText)


        objFaCSIAEnrolment.SetClientCredential(Of UsernameToken)(objToken)
        objFaCSIAEnrolment.Url = modPublicVars.gblFaCSIA_URL

        ' One GUID is made per query, and the same transaction ID goes out with every page request
        ' below.
        objRequest.TransactionId = System.Guid.NewGuid().ToString()
        objRequest.SourceSystemCode = modPublicVars.gblSourceSystemCode
        objRequest.CCBApprovalId = approvalId
        objRequest.PageSize = "050"
        objRequest.UpdatedSince = "01/01/08"
        objRequest.UpdatedSinceSpecified = True
        ' With a blank enrolment ID the request carries no enrolment filter, only the approval ID
        ' and the fixed UpdatedSince value.
        If Trim(EnrolmentID) <> "" Then objRequest.FACSIAEnrolmentId = EnrolmentID

        objFaCSIAEnrolment.SetClientCredential(Of UsernameToken)(objToken)


        objFaCSIAEnrolment.SetPolicy(objPolicy)

        ' The wait cursor is put back on each exit path after this point: the exception return and
        ' the normal end of the loop.
        Me.Cursor = Cursors.WaitCursor
        Dim PageNumber As Integer = 0
        Dim p_bLastPage As Boolean = False
        Dim lstReturned As New ArrayList

        ' Pages are requested from 1 upward. For example, if page 1 answers LastPage "false" and
        ' page 2 answers "true", two calls are made and both pages' enrolments are collected. The
        ' loop ends only when LastPage equals "true" exactly.
        While Not p_bLastPage
            PageNumber += 1
            objRequest.PageNumber = PageNumber
            Try
                objResponse = objFaCSIAEnrolment.QueryEnrolments(objRequest)
                p_bLastPage = (objResponse.LastPage = "true")

            Catch ex As Exception
                ' Any exception from the service call drops the pages already collected and
                ' returns Nothing.
                MsgBox("Please check you are connected to the internet" & ex.Message, MsgBoxStyle.OkOnly, "Unable to retreive data from CCMS")
                Me.Cursor = Cursors.Default
                Return Nothing

            End Try
            ' A page whose ReturnMessage is not "OK" shows that message, discards all pages
            ' gathered so far, and makes the function return Nothing.
            If objResponse.ReturnMessage = "OK" Then
                lstReturned.AddRange(objResponse.ListOfEnrolments)

            Else
                MsgBox(objResponse.ReturnMessage, MsgBoxStyle.OkOnly, "Error while Reading CCMS Data")
                lstReturned = Nothing
                Exit While
            End If


        End While

        Me.Cursor = Cursors.Default

        Return lstReturned

    End Function

    Private Sub frmEnrolmentsQuery_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillTypeOfCare()
        ' The select-import button uses the same fixed-password test as the delete button in
        ' btnQuery.
        Me.butSelectImport.Visible = UCase(clsCentreDetails.KMLoginPassword) = "PLACEHOLDER_PASSWORD"
    End Sub

    ''' <summary>
    ''' Only OSHC fills the list. PreSchool is not handled, so the combo stays visible but
    ''' empty, and btnQuery does not read it for that centre type.
    ''' </summary>
    Private Sub FillTypeOfCare()

        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare
                cmbTypeOfCare.Visible = False
            Case TypeOfCentre.FamilyDayCare
                cmbTypeOfCare.Visible = False
            Case TypeOfCentre.Occasional
                cmbTypeOfCare.Visible = False
            Case TypeOfCentre.OSHC
                cmbTypeOfCare.Items.Clear()
                cmbTypeOfCare.Items.Add("ASC")
                cmbTypeOfCare.Items.Add("BSC")
                cmbTypeOfCare.Items.Add("VAC")
                cmbTypeOfCare.SelectedIndex = -1
            Case TypeOfCentre.Nanny
                cmbTypeOfCare.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' A formal enrolment is imported only when it is not already on file and both its parent and
    ''' child can be matched locally. When the child cannot be matched, or the enrolment is not
    ''' formal, only login user 1001 can go on by choosing the family and child by hand.
    ''' </summary>
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        If SelectedEnrolment IsNot Nothing Then
            If SelectedEnrolment.Type = "Formal" Then
                With SelectedEnrolment
                    ' GetEnrolID returns 0 both for a blank ID and for no matching row, so any
                    ' positive value means a local row already holds this FaCSIA enrolment ID.
                    Dim enrolID As Integer = GetEnrolID(.FaCSIAEnrolmentId)
                    If enrolID > 0 Then
                        MsgBox("Enrolment already On file")
                        Exit Sub
                    End If
                    ' The child is looked up under the matched family ID as well as by CRN and
                    ' date of birth. A child recorded under a different family therefore does not
                    ' match.
                    Dim family As Integer = GetFamilyID(.ParentGuardianCRN, .ParentGuardianDateOfBirth)
                    If family > 0 Then
                        Dim kid As Integer = GetChildID(.ChildCRN, CStr(family), .ChildDateOfBirth)
                        If kid > 0 Then
                            ImportEnrolment(family, kid)
                        Else
                            ' The message names the matched family by its GuardiansSurname and
                            ' shows whether its Visible column is set, shown as "Visible" or
                            ' "Deleted".
                            Dim msg As String = "Family  " & GetData("GuardiansSurname", "Families", "ID = " & CStr(family))
                            msg = msg & "  Status = " & If(CBool(GetData("Visible", "Families", "ID = " & CStr(family))), "Visible", "Deleted")
                            MsgBox("Child's record could not be identified" & vbNewLine & msg)

                            ' The picker dialog gives the family and child IDs used for the import
                            ' only when the user closes it with OK. The dialog is disposed either
                            ' way.
                            If clsCentreDetails.KMLoginUserID = "1001" Then
                                Dim frmlist As New frmChildParentList()
                                frmlist.lblMsg.Text = "Child: " & SelectedEnrolment.ChildServiceClientId & "  Parent: " & SelectedEnrolment.ParentGuardianServiceClientId
                                If frmlist.ShowDialog() = DialogResult.OK Then

                                    family = frmlist.SelectedFamilyID
                                    kid = frmlist.SelectedChildID
                                    ImportEnrolment(family, kid)
                                End If
                                frmlist.Dispose()
                            End If

                        End If
                    Else
                        MsgBox("Parent's record could not be identified")
                    End If
                End With
            Else ' Ask user Group Careid 
                ' Non-formal enrolments are never matched automatically; only user 1001 can import
                ' them, by picking the records.
                If clsCentreDetails.KMLoginUserID = "1001" Then
                    Dim frmlist As New frmChildParentList()
                    frmlist.lblMsg.Text = "Child: " & SelectedEnrolment.ChildServiceClientId & "  Parent: " & SelectedEnrolment.ParentGuardianServiceClientId
                    If frmlist.ShowDialog() = DialogResult.OK Then
                        Dim family = frmlist.SelectedFamilyID
                        Dim kid = frmlist.SelectedChildID
                        ImportEnrolment(family, kid)
                    End If
                    frmlist.Dispose()
                Else
                    MsgBox("Only formal enrolments can be imported")
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' The new ID is one more than the current max(ID). For example, a max of 41 gives 42. One
    ''' command object runs both the max query and the insert. On any error the connection is closed
    ''' and the exception is re-thrown to the calling click handler.
    ''' </summary>
    Private Sub ImportEnrolment(famid As Integer, childid As Integer)
        Dim conDB As New MySqlConnection(modPublicVars.gblConnectionString)
        Dim SQL As String = ""
        Try
            SQL = "select max(ID) from CCMSEnrolments"
            conDB.Open()
            ' cmd is reused for the insert. Its Parameters collection survives the later
            ' CommandText change, which is why the text values are added to this same command.
            Dim cmd As New MySqlCommand(SQL, conDB)
            Dim NewID As Integer = NumCheck(cmd.ExecuteScalar)
            NewID += 1
            With SelectedEnrolment
                ' The template holds {0} and {1}. Each MakeSql call passes a column name and its
                ' value text. Text columns pass the parameter name returned by AddTextParameter,
                ' while numbers and some dates are passed as literal text.
                SQL = "insert into CCMSEnrolments ({0}) Values ({1})"

                MakeSql(SQL, "ID", CStr(NewID), False, True)

                MakeSql(SQL, "ChildID", CStr(childid), False, False)
                MakeSql(SQL, "FamilyID", CStr(famid), False, False)

                MakeSql(SQL, "CCBApprovalID", AddTextParameter(cmd, "@CCBApprovalID", .CCBApprovalId), False, False)

                MakeSql(SQL, "FaCSIAEnrolmentID", AddTextParameter(cmd, "@FaCSIAEnrolmentID", .FaCSIAEnrolmentId), False, False)

                MakeSql(SQL, "ServiceProviderEnrolmentReference", AddTextParameter(cmd, "@ServiceProviderEnrolmentReference", .ServiceProviderEnrolmentReference), False, False)

                MakeSql(SQL, "Type", AddTextParameter(cmd, "@Type", .Type), False, False)

                MakeSql(SQL, "StartDate", DateCheckDB(.StartDate, False, False), False, False)

                MakeSql(SQL, "EndDate", DateCheckDB(.EndDate, False, False), False, False)

                MakeSql(SQL, "DeemedExitDate", DateCheckDB(.DeemedExitDate, False, False), False, False)

                MakeSql(SQL, "Status", AddTextParameter(cmd, "@Status", .Status.ToString), False, False)

                MakeSql(SQL, "ChildFirstName", AddTextParameter(cmd, "@ChildFirstName", Trim(.ChildFirstName).ToString), False, False)

                MakeSql(SQL, "ChildMiddleName", AddTextParameter(cmd, "@ChildMiddleName", Trim(.ChildMiddleName).ToString), False, False)

                MakeSql(SQL, "ChildLastName", AddTextParameter(cmd, "@ChildLastName", Trim(.ChildLastName).ToString), False, False)
                ' When the date of birth is unset (Date.MinValue), the column is left out of the
                ' insert entirely.
                If .ChildDateOfBirth > Date.MinValue Then
                    ' The date goes in as a quoted yyyy/MM/dd literal rather than as a parameter.
                    MakeSql(SQL, "ChildDateOfBirth", "'" & .ChildDateOfBirth.ToString("yyyy\/MM\/dd") & "'", False, False)
                End If
                MakeSql(SQL, "ChildGender", AddTextParameter(cmd, "@ChildGender", Trim(.ChildGender).ToString), False, False)
                MakeSql(SQL, "ChildCRN", AddTextParameter(cmd, "@ChildCRN", Trim(.ChildCRN).ToString), False, False)
                MakeSql(SQL, "ParentGuardianCRN", AddTextParameter(cmd, "@ParentGuardianCRN", Trim(.ParentGuardianCRN).ToString), False, False)

                MakeSql(SQL, "ParentGuardianFirstName", AddTextParameter(cmd, "@ParentGuardianFirstName", Trim(.ParentGuardianFirstName).ToString), False, False)

                MakeSql(SQL, "ParentGuardianMiddleName", AddTextParameter(cmd, "@ParentGuardianMiddleName", Trim(.ParentGuardianMiddleName).ToString), False, False)

                MakeSql(SQL, "ParentGuardianLastName", AddTextParameter(cmd, "@ParentGuardianLastName", Trim(.ParentGuardianLastName).ToString), False, False)
                If .ParentGuardianDateOfBirth > Date.MinValue Then
                    MakeSql(SQL, "ParentGuardianDateOfBirth", "'" & .ParentGuardianDateOfBirth.ToString("yyyy\/MM\/dd") & "'", False, False)
                End If
                MakeSql(SQL, "ParentGuardianGender", AddTextParameter(cmd, "@ParentGuardianGender", Trim(.ParentGuardianGender)), False, False)

                MakeSql(SQL, "CCBEligibleHours", AddTextParameter(cmd, "@CCBEligibleHours", Trim(.CCBEligibleHours).ToString), False, False)

                MakeSql(SQL, "CCBMethod", AddTextParameter(cmd, "@CCBMethod", Trim(.CCBMethod).ToString), False, False)

                MakeSql(SQL, "CCBType", AddTextParameter(cmd, "@CCBType", Trim(.CCBType).ToString), False, False)

                MakeSql(SQL, "CCBPercentage", CStr(.CCBPercentage), False, False)

                MakeSql(SQL, "CCBParentChildStatus", AddTextParameter(cmd, "@CCBParentChildStatus", Trim(.CCBParentChildStatus).ToString), False, False)

                MakeSql(SQL, "CCBParentChildStartDate", DateCheckDB(.CCBParentChildStartDate, False, False), False, False)
                ' Same rule as the birth dates: an unset date leaves the column out, and a set one
                ' is written as a quoted literal that includes the time.
                If .CCBDetailsUpdated > Date.MinValue Then
                    MakeSql(SQL, "CCBDetailsUpdated", "'" & .CCBDetailsUpdated.ToString("yyyy\/MM\/dd HH\:mm\:ss") & "'", False, False)
                End If
                ' Val takes the leading number of the text, so "12 days" gives 12 and non-numeric
                ' text gives 0.
                MakeSql(SQL, "YTDAbsences", CStr(Val(.YTDAbsences)), False, False)

                MakeSql(SQL, "RequestEnrolmentAdvance", AddTextParameter(cmd, "@RequestEnrolmentAdvance", .RequestEnrolmentAdvance.ToString), False, False)

                MakeSql(SQL, "ServiceType", AddTextParameter(cmd, "@ServiceType", Trim(.ServiceType).ToString), False, False)


                MakeSql(SQL, "EnrolmentAdvanceAmount", CStr(.EnrolmentAdvanceAmount), False, False)

                MakeSql(SQL, "EnrolmentAdvanceStatus", AddTextParameter(cmd, "@EnrolmentAdvanceStatus", Trim(.EnrolmentAdvanceStatus).ToString), False, False)

                ' CleanSql is given the finished statement before it becomes the command text.
                CleanSql(SQL)
                cmd.CommandText = SQL
                cmd.ExecuteNonQuery()

            End With
            conDB.Close()
            MsgBox("Record imported")

        Catch ex As Exception
            conDB.Close()
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Stores a Nothing value as an empty string. It returns the parameter name so the caller can
    ''' put that name into the SQL in place of the value.
    ''' </summary>
    Private Shared Function AddTextParameter(cmd As MySqlCommand, name As String, value As String) As String
        cmd.Parameters.AddWithValue(name, If(value, ""))
        Return name
    End Function
    ''' <summary>
    ''' A blank CRN returns 0 without querying, and callers treat 0 as not found. The CRN is
    ''' escaped, and the date is written month first between # marks inside the filter passed to
    ''' GetData.
    ''' </summary>
    Public Shared Function GetFamilyID(CRN As String, dob As Date) As Integer
        Dim family As Integer = 0
        If Trim(CRN) = "" Then Return family
        Return NumCheck(GetData("ID", "Families", "CRN = '" & MySqlHelper.EscapeString(CRN) & "' and GuardiansDOB = #" & dob.ToString("MM\/dd\/yyyy") & "#"))
    End Function
    ''' <summary>
    ''' A blank ID returns 0 without querying; otherwise the result is the ID of the local row
    ''' holding this FaCSIA enrolment ID, through NumCheck.
    ''' </summary>
    Public Shared Function GetEnrolID(enrolID As String) As Integer
        Dim enrol As Integer = 0
        If Trim(enrolID) = "" Then Return enrol
        Return NumCheck(GetData("ID", "CCMSEnrolments", "FaCSIAEnrolmentID = '" & MySqlHelper.EscapeString(enrolID) & "'"))

    End Function
    ''' <summary>
    ''' GuardianID is placed into the filter as bare number text, while the CRN is escaped and
    ''' quoted.
    ''' </summary>
    Public Shared Function GetChildID(CRN As String, GuardianID As String, dob As Date) As Integer
        Dim child As Integer = 0
        If Trim(CRN) = "" Then Return child
        Return NumCheck(GetData("ID", "Children", "CRN = '" & MySqlHelper.EscapeString(CRN) & "' and FamilyID = " & GuardianID & " and DOB = #" & dob.ToString("MM\/dd\/yyyy") & "#"))
    End Function

    ''' <summary>
    ''' Removes every local row with the selected FaCSIA enrolment ID. The success message is shown
    ''' whether or not any row matched, and errors are shown rather than thrown. SelectedEnrolment
    ''' stays set afterwards.
    ''' </summary>
    Private Sub butDelete_Click(sender As Object, e As EventArgs) Handles butDelete.Click
        If SelectedEnrolment IsNot Nothing Then
            Try
                Vars.gblDBConnector.ExecuteNonQuery("Delete From CCMSEnrolments Where FaCSIAEnrolmentId = '" & MySqlHelper.EscapeString(SelectedEnrolment.FaCSIAEnrolmentId.ToString) & "'")
                MsgBox("Enrolement Recorded Removed", MsgBoxStyle.OkOnly, "Removed Complete")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Delete Command Failed")
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Skips the duplicate check, the Formal test and the automatic matching. It goes straight to
    ''' the picker for any user who can see this button.
    ''' </summary>
    Private Sub butSelectImport_Click(sender As Object, e As EventArgs) Handles butSelectImport.Click
        If SelectedEnrolment Is Nothing Then Exit Sub

        Dim frmlist As New frmChildParentList()
        frmlist.lblMsg.Text = "Child: " & SelectedEnrolment.ChildServiceClientId & "  Parent: " & SelectedEnrolment.ParentGuardianServiceClientId
        If frmlist.ShowDialog() = DialogResult.OK Then
            Dim family = frmlist.SelectedFamilyID
            Dim kid = frmlist.SelectedChildID
            ImportEnrolment(family, kid)
        End If
        frmlist.Dispose()

    End Sub
End Class
