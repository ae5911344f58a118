' Shows one centre's CCB approval record in a form, keeps a local copy in the Approvals_Centre
' table, and exchanges the record with the CCMS SOAP service. The constructor loads the table into
' dt. OnLoad then picks the approval ID from clsCentreDetails by centre type, copies the first
' stored row into the text boxes and fills the day time combos. The Query button asks the service
' for the approval in txtCCBApprovalID_Top and overwrites the boxes. Save writes the boxes back
' into the row dr and pushes ds to the database, while Update CCMS sends the edited profile, hours
' and contact details to the service. Load and save share dr, so the load step must run before any
' save.
Imports MySql.Data.MySqlClient


Public Class frmCCMSApprovalCentre

    ''' <summary>
    ''' Holds dt so SaveToDB can pass the whole set to the adapter's Update call.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Holds every Approvals_Centre row, filled once in the constructor and not refreshed in this
    ''' form; edits reach it through dr.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' The row the form edits: the first row of dt, or a new detached row when dt is empty. It is
    ''' set only by butLoadFromDB_Click, which OnLoad calls, and it is read by butSave_Click.
    ''' </summary>
    Dim dr As DataRow
    ''' <summary>
    ''' Set together with txtCCBApprovalID_Top when the centre type or care type chooses an approval
    ''' ID; the query itself reads the text box, not this field.
    ''' </summary>
    Dim SelectedApprovalID As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dt = New DataTable

        ' Loads all stored rows before the form is shown, so OnLoad can copy row 0 into the boxes.
        gblDBConnector.FillDataTable(dt, "Select * from Approvals_Centre")
        ' The name is the same table name SaveToDB passes when it builds its adapter.
        dt.TableName = "Approvals_Centre"
        ds.Tables.Add(dt)

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Form.OnLoad raises the Load event, so frmCCMSApprovalCentre_Load removes its tab pages
        ' before the rest of this method runs.
        MyBase.OnLoad(e)

        ' Shows the expected hours-per-week format; butUpdateCCMS_Click sends any text that holds
        ' a colon unchanged.
        Dim ToolTip1 As New ToolTip
        ToolTip1.SetToolTip(txtHrsPerWeek, "HHH:MM    eg 052:30")

        lblCurrentlyLogedOnAs.Text = "Currently Logged On As: " & clsCentreDetails.AuthorisedPersonnelID

        ' Stays blank for OSHC centres, whose ID comes later from cmbTypeOfCare, and for any
        ' centre type not listed below.
        Dim ApprovalID As String = ""

        ' Set visibility
        cmbTypeOfCare.Visible = clsCentreDetails.CentreType = TypeOfCentre.OSHC
        lblTypeOfCare.Visible = Me.cmbTypeOfCare.Visible

        ' Need to display a type of Care dropdown for OSH. For Others set the displayed type of care label
        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC
                lblTOC_top.Text = "Long Day Care"

            Case TypeOfCentre.Occasional
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC
                lblTOC_top.Text = "Occasional Care"

            ' Adds a picker entry only for each OSHC approval ID that is not blank after trimming.
            ' For example, with only the after-school ID set, the list holds just "After". No ID
            ' or label is set here, so the top box stays empty until the user picks.
            Case TypeOfCentre.OSHC
                If Trim(clsCentreDetails.ServiceCCBApprovalIDBSC) <> "" Then
                    cmbTypeOfCare.Items.Add("Before")
                End If

                If Trim(clsCentreDetails.ServiceCCBApprovalIDASC) <> "" Then
                    cmbTypeOfCare.Items.Add("After")
                End If

                If Trim(clsCentreDetails.ServiceCCBApprovalIDVAC) <> "" Then
                    cmbTypeOfCare.Items.Add("Vacational")
                End If

            Case TypeOfCentre.PreSchool
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDPS
                lblTOC_top.Text = "PreSchool"

        End Select

        ' Copies the chosen ID into the box the query sends, so a query can ask for this centre's
        ' approval without any typing.
        txtCCBApprovalID_Top.Text = ApprovalID
        SelectedApprovalID = ApprovalID

        ' Called directly rather than through a click, so dr is set and the boxes show the stored
        ' row before the user can press Save.
        Call Me.butLoadFromDB_Click(Nothing, e)

        ' Fills the time lists on each load; calling it a second time would append a second copy
        ' of every time.
        Call Me.LoadTimeCombos()

    End Sub

    ''' <summary>
    ''' Maps the OSHC picker text to its stored approval ID and short label, replacing whatever ID
    ''' the top box held.
    ''' </summary>
    Private Sub cmbTypeOfCare_SelectedIndexChanged(sender As System.Object,
                                                   e As System.EventArgs) Handles cmbTypeOfCare.SelectedIndexChanged

        ' This is for OutOfSchoolHours Care Approval IDs
        Dim ApprovalID As String = ""

        Select Case Me.cmbTypeOfCare.Text
            Case "Before"
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC
                lblTOC_top.Text = "BSC"
            Case "After"
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC
                lblTOC_top.Text = "ASC"
            Case "Vacational"
                ApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC
                lblTOC_top.Text = "VAC"
            ' Covers any text that is not one of the three entries; the top box and
            ' SelectedApprovalID keep their previous values.
            Case Else
                MsgBox("Invalid type of care")
                Exit Sub
        End Select

        Me.txtCCBApprovalID_Top.Text = ApprovalID
        Me.SelectedApprovalID = ApprovalID

    End Sub

    ''' <summary>
    ''' Asks the CCMS service for the approval whose ID is in txtCCBApprovalID_Top and copies the
    ''' reply into the boxes and time combos. It only fills the form: dr and the database change
    ''' only when Save is pressed afterwards.
    ''' </summary>
    Private Sub butRetreive_Click(sender As System.Object, e As System.EventArgs) Handles butQuery.Click

        Dim CCMSProxy As New CCBApprovalInterface.FaCSIACCBApprovalInterface
        Dim QueryCCBInput As New CCBApprovalInterface.QueryCCBApproval_Input
        Dim QueryCCBOutput As New CCBApprovalInterface.QueryCCBApproval_Output
        Dim OpProfiles As New CCBApprovalInterface.OperationalProfile
        Dim Addr As New CCBApprovalInterface.Address
        Dim CCBApproval As New CCBApprovalInterface.Approval
        Dim UserNameToken As Microsoft.Web.Services3.Security.Tokens.UsernameToken
        Dim Policy As Microsoft.Web.Services3.Design.Policy

        'Dim all the vars needed to send this SOAP over to Fac&SIA
        UserNameToken = New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
        ' The login and password from clsCentreDetails go into a username token. The policy below
        ' carries that token in the SOAP header and relies on the transport to gblFaCSIA_URL for
        ' protection. butUpdateCCMS_Click sets up its proxy the same way, so a change here belongs
        ' in both places.
        CCMSProxy.SetClientCredential(UserNameToken)
        Policy = New Microsoft.Web.Services3.Design.Policy()
        Policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())

        CCMSProxy.SetPolicy(Policy)
        CCMSProxy.Url = gblFaCSIA_URL

        'Start Populating QueryCCBInput class
        QueryCCBInput.TransactionId = System.Guid.NewGuid().ToString

        ' Each request has just received a new GUID as its transaction ID. The source code comes
        ' from the global setting and the approval ID from the top box; no check stops a request
        ' with an empty ID.
        QueryCCBInput.SourceSystemCode = gblSourceSystemCode
        QueryCCBInput.CCBApprovalId = Me.txtCCBApprovalID_Top.Text

        Try
            ' Any failure, in the call or while filling the boxes, jumps to the Catch. Boxes
            ' filled before the failure keep their new values, and the rest keep their old ones.
            QueryCCBOutput = CCMSProxy.QueryCCBApproval(QueryCCBInput)

            Me.txtCCBApprovalID.Text = QueryCCBOutput.Approval.CCBApprovalId
            Me.txtServiceType.Text = QueryCCBOutput.Approval.ServiceType
            Me.txtApprovalSourceSystemCode.Text = QueryCCBOutput.Approval.ApprovalSourceSystemCode
            ' #12:00:00 AM# is the default Date value, so an unset start date leaves the box as it
            ' was instead of showing 01/01/0001. The dd/MM/yyyy format gives 10 characters, the
            ' length butSave_Click requires before it stores a date.
            If Not IsDBNull(QueryCCBOutput.Approval.CCBStartDate) And QueryCCBOutput.Approval.CCBStartDate <> #12:00:00 AM# Then
                Me.txtCCBStartDate.Text = QueryCCBOutput.Approval.CCBStartDate.ToString("dd/MM/yyyy")
            End If
            If Not IsDBNull(QueryCCBOutput.Approval.CCBEndDate) And QueryCCBOutput.Approval.CCBEndDate <> #12:00:00 AM# Then
                Me.txtCCBEndDate.Text = QueryCCBOutput.Approval.CCBEndDate.ToString("dd/MM/yyyy")
                ' This one end date is blanked after formatting, so Save then sees an empty box
                ' and leaves the stored end date unchanged.
                If Me.txtCCBEndDate.Text = "31/12/2199" Then
                    Me.txtCCBEndDate.Text = ""
                End If
            End If
            Me.txtCCBApprovalStatus.Text = QueryCCBOutput.Approval.CCBApprovalStatus
            ' DateCheck decides the text shown here; Save stores it only if that text is exactly
            ' 10 characters long.
            If Not IsDBNull(QueryCCBOutput.Approval.CCBPendingClosureDate) And QueryCCBOutput.Approval.CCBPendingClosureDate <> #12:00:00 AM# Then
                Me.txtPendingClosureDate.Text = DateCheck(QueryCCBOutput.Approval.CCBPendingClosureDate).ToString
            End If
            Me.txtServiceName.Text = QueryCCBOutput.Approval.ServiceName
            Me.txtServiceAddress1.Text = QueryCCBOutput.Approval.ServiceBuilding
            Me.txtServiceAddress2.Text = QueryCCBOutput.Approval.ServiceStreet
            Me.txtServiceSuburb.Text = QueryCCBOutput.Approval.ServiceSuburb
            Me.txtServiceState.Text = QueryCCBOutput.Approval.ServiceState
            Me.txtServicePostcode.Text = QueryCCBOutput.Approval.ServicePostcode
            Me.txtPostalAddress1.Text = QueryCCBOutput.Approval.PostalBuilding
            Me.txtPostalAddress2.Text = QueryCCBOutput.Approval.PostalStreet
            Me.txtPostalSuburb.Text = QueryCCBOutput.Approval.PostalSuburb
            Me.txtPostalState.Text = QueryCCBOutput.Approval.PostalState
            Me.txtPostalPostCode.Text = QueryCCBOutput.Approval.PostalPostcode
            Me.txtServiceABN.Text = QueryCCBOutput.Approval.ServiceABN
            Me.txtServicePhoneNumber.Text = QueryCCBOutput.Approval.ServicePhoneNumber
            Me.txtServiceFaxNumber.Text = QueryCCBOutput.Approval.ServiceFaxNumber
            Me.txtServiceEmail.Text = QueryCCBOutput.Approval.ServiceEmail
            Me.txtServiceWebAddress.Text = QueryCCBOutput.Approval.ServiceWebAddress
            Me.txtOperatorName.Text = QueryCCBOutput.Approval.OperatorName
            Me.txtOperatorAddress1.Text = QueryCCBOutput.Approval.OperatorBuilding
            Me.txtOperatorAddress2.Text = QueryCCBOutput.Approval.OperatorStreet
            Me.txtOperatorSuburb.Text = QueryCCBOutput.Approval.OperatorSuburb
            Me.txtOperatorState.Text = QueryCCBOutput.Approval.OperatorState
            Me.txtOperatorPostcode.Text = QueryCCBOutput.Approval.OperatorPostcode

            ' All fourteen combos are blanked first, so days missing from the reply show empty,
            ' and butUpdateCCMS_Click then leaves those days out.
            Me.cmbMonOpen.Text = ""
            Me.cmbTueOpen.Text = ""
            Me.cmbWedOpen.Text = ""
            Me.cmbThuOpen.Text = ""
            Me.cmbFriOpen.Text = ""
            Me.cmbSatOpen.Text = ""
            Me.cmbSunOpen.Text = ""

            Me.cmbMonClose.Text = ""
            Me.cmbTueClose.Text = ""
            Me.cmbWedClose.Text = ""
            Me.cmbThuClose.Text = ""
            Me.cmbFriClose.Text = ""
            Me.cmbSatClose.Text = ""
            Me.cmbSunClose.Text = ""

            ' Only profiles flagged Current = "Y" are shown. If several are flagged, each
            ' overwrites the one before, so the last current profile in the list wins.
            For Each OpProfile In QueryCCBOutput.Approval.ListOfOperationalProfiles
                If OpProfile.Current = "Y" Then
                    If Not IsDBNull(OpProfile.DoE) Then
                        Me.txtDateOfEffect.Text = OpProfile.DoE.ToString("dd/MM/yyyy")
                        ' 01/01/0001 is how the default Date formats, so a missing date of effect
                        ' shows blank, and butUpdateCCMS_Click then refuses to send until one is
                        ' typed.
                        If Me.txtDateOfEffect.Text = "01/01/0001" Then
                            Me.txtDateOfEffect.Text = ""
                        End If
                    End If
                    Me.cmbOperationalStatus.Text = OpProfile.OperationalStatus
                    Me.txtWeeksPerYear.Text = OpProfile.WeeksPerYear
                    Me.txtHrsPerWeek.Text = OpProfile.HoursPerWeek
                    ' Entries are applied in list order, so a later single day overrides a range.
                    ' For example, "Mon.-Fri." at 07:00:00 followed by "Friday" at 08:00:00 leaves
                    ' Friday opening at 08:00:00.
                    For Each Hourly In OpProfile.ListOfHours
                        Select Case Hourly.Day
                            ' Day names must match these texts exactly; any other value is ignored
                            ' and leaves those combos blank.
                            Case "Mon.-Fri."
                                Me.cmbMonOpen.Text = Hourly.Open
                                Me.cmbTueOpen.Text = Hourly.Open
                                Me.cmbWedOpen.Text = Hourly.Open
                                Me.cmbThuOpen.Text = Hourly.Open
                                Me.cmbFriOpen.Text = Hourly.Open

                                Me.cmbMonClose.Text = Hourly.Close
                                Me.cmbTueClose.Text = Hourly.Close
                                Me.cmbWedClose.Text = Hourly.Close
                                Me.cmbThuClose.Text = Hourly.Close
                                Me.cmbFriClose.Text = Hourly.Close

                            Case "Mon.-Sun."
                                Me.cmbMonOpen.Text = Hourly.Open
                                Me.cmbTueOpen.Text = Hourly.Open
                                Me.cmbWedOpen.Text = Hourly.Open
                                Me.cmbThuOpen.Text = Hourly.Open
                                Me.cmbFriOpen.Text = Hourly.Open
                                Me.cmbSatOpen.Text = Hourly.Open
                                Me.cmbSunOpen.Text = Hourly.Open

                                Me.cmbMonClose.Text = Hourly.Close
                                Me.cmbTueClose.Text = Hourly.Close
                                Me.cmbWedClose.Text = Hourly.Close
                                Me.cmbThuClose.Text = Hourly.Close
                                Me.cmbFriClose.Text = Hourly.Close
                                Me.cmbSatClose.Text = Hourly.Close
                                Me.cmbSunClose.Text = Hourly.Close

                            Case "Monday"
                                Me.cmbMonOpen.Text = Hourly.Open
                                Me.cmbMonClose.Text = Hourly.Close

                            Case "Tuesday"
                                Me.cmbTueOpen.Text = Hourly.Open
                                Me.cmbTueClose.Text = Hourly.Close

                            Case "Wednesday"
                                Me.cmbWedOpen.Text = Hourly.Open
                                Me.cmbWedClose.Text = Hourly.Close

                            Case "Thursday"
                                Me.cmbThuOpen.Text = Hourly.Open
                                Me.cmbThuClose.Text = Hourly.Close

                            Case "Friday"
                                Me.cmbFriOpen.Text = Hourly.Open
                                Me.cmbFriClose.Text = Hourly.Close

                            Case "Saturday"
                                Me.cmbSatOpen.Text = Hourly.Open
                                Me.cmbSatClose.Text = Hourly.Close

                            Case "Sunday"
                                Me.cmbSunOpen.Text = Hourly.Open
                                Me.cmbSunClose.Text = Hourly.Close
                        End Select
                    Next
                End If
            Next
        Catch ex As Exception
            ' QueryCCBOutput still holds either the reply or the object created at its
            ' declaration, and its ReturnMessage is shown with the exception text.
            MsgBox(QueryCCBOutput.ReturnMessage & vbNewLine & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Copies the boxes into dr and saves. dr must already be set by butLoadFromDB_Click, which
    ''' OnLoad calls. The postal address boxes and the operational profile are not written to the
    ''' row.
    ''' </summary>
    Private Sub butSave_Click(sender As System.Object, e As System.EventArgs) Handles butSave.Click
        'Populate the datarows with values

        dr.Item("CCBApprovalID") = txtCCBApprovalID.Text
        dr.Item("ServiceType") = txtServiceType.Text
        dr.Item("ApprovalSourceSystemCode") = txtApprovalSourceSystemCode.Text
        ' A date is stored only when its text is exactly 10 characters, as the query's dd/MM/yyyy
        ' text is; blank or other text leaves the stored value unchanged.
        If txtCCBStartDate.Text.Length = 10 Then
            dr.Item("CCBStartDate") = txtCCBStartDate.Text
        End If
        If txtCCBEndDate.Text.Length = 10 Then
            dr.Item("CCBEndDate") = txtCCBEndDate.Text
        End If
        dr.Item("CCBApprovalStatus") = txtCCBApprovalStatus.Text
        If txtPendingClosureDate.Text.Length = 10 Then
            dr.Item("CCBPendingClosureDate") = txtPendingClosureDate.Text
        End If
        dr.Item("ServiceName") = txtServiceName.Text
        dr.Item("ServiceAddress1") = txtServiceAddress1.Text
        dr.Item("ServiceAddress2") = txtServiceAddress2.Text
        dr.Item("ServiceSuburb") = txtServiceSuburb.Text
        dr.Item("ServiceState") = txtServiceState.Text
        dr.Item("ServicePostcode") = txtServicePostcode.Text
        dr.Item("ServiceABN") = txtServiceABN.Text
        dr.Item("ServicePhoneNumber") = txtServicePhoneNumber.Text
        dr.Item("ServiceFaxNumber") = txtServiceFaxNumber.Text
        dr.Item("ServiceEmail") = txtServiceEmail.Text
        dr.Item("ServiceWebAddress") = txtServiceWebAddress.Text
        dr.Item("OperatorName") = txtOperatorName.Text
        dr.Item("OperatorAddress1") = txtOperatorAddress1.Text
        dr.Item("OperatorAddress2") = txtOperatorAddress2.Text
        dr.Item("OperatorSuburb") = txtOperatorSuburb.Text
        dr.Item("OperatorState") = txtOperatorState.Text
        dr.Item("OperatorPostcode") = txtOperatorPostcode.Text

        ' A row made by NewRow is still detached on the first save and is added here. Later saves
        ' find it attached and only modify it, so the table never gets a second copy.
        If dr.RowState = DataRowState.Detached Then
            dt.Rows.Add(dr)
        End If
        SaveToDB()

    End Sub

    ''' <summary>
    ''' Builds a fresh adapter with the same select text and table name the constructor used, then
    ''' calls Update on ds. Update writes the rows added or changed since the last save.
    ''' </summary>
    Private Sub SaveToDB()
        Dim da As System.Data.Common.DbDataAdapter
        gblDBConnector.GetDataAdapter()
        Dim myconnection As IDbConnection = gblDBConnector.GetDBConnection()
        da = CType(gblDBConnector.BuildDataAdapter(CType(myconnection, MySqlConnection), "Select * from Approvals_Centre",
                                                   "Approvals_Centre"), System.Data.Common.DbDataAdapter)
        da.Update(ds)
    End Sub

    ''' <summary>
    ''' Copies dr into the boxes; OnLoad calls this same handler to set dr. Only the first row of dt
    ''' is ever shown.
    ''' </summary>
    Private Sub butLoadFromDB_Click(sender As System.Object, e As System.EventArgs) Handles butLoadFromDB.Click

        'This sub loads values from the datatable into the form
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
        Else
            ' With no stored rows, the new row is detached and every column is DBNull, which
            ' ToString turns into empty text, so all boxes start blank.
            dr = dt.NewRow
        End If

        ' Reading a column that dt lacks throws, so these names must match the columns returned by
        ' the constructor's select.
        txtCCBApprovalID.Text = dr.Item("CCBApprovalID").ToString
        txtServiceType.Text = dr.Item("ServiceType").ToString
        txtApprovalSourceSystemCode.Text = dr.Item("ApprovalSourceSystemCode").ToString
        ' Dates come back as the column's ToString text; Save stores them again only when that
        ' text is exactly 10 characters.
        txtCCBStartDate.Text = dr.Item("CCBStartDate").ToString
        txtCCBEndDate.Text = dr.Item("CCBEndDate").ToString
        txtCCBApprovalStatus.Text = dr.Item("CCBApprovalStatus").ToString
        txtPendingClosureDate.Text = dr.Item("CCBPendingClosureDate").ToString
        txtServiceName.Text = dr.Item("ServiceName").ToString
        txtServiceAddress1.Text = dr.Item("ServiceAddress1").ToString
        txtServiceAddress2.Text = dr.Item("ServiceAddress2").ToString
        txtServiceSuburb.Text = dr.Item("ServiceSuburb").ToString
        txtServiceState.Text = dr.Item("ServiceState").ToString
        txtServicePostcode.Text = dr.Item("ServicePostcode").ToString
        txtServiceABN.Text = dr.Item("ServiceABN").ToString
        txtServicePhoneNumber.Text = dr.Item("ServicePhoneNumber").ToString
        txtServiceFaxNumber.Text = dr.Item("ServiceFaxNumber").ToString
        txtServiceEmail.Text = dr.Item("ServiceEmail").ToString
        txtServiceWebAddress.Text = dr.Item("ServiceWebAddress").ToString
        txtOperatorName.Text = dr.Item("OperatorName").ToString
        txtOperatorAddress1.Text = dr.Item("OperatorAddress1").ToString
        txtOperatorAddress2.Text = dr.Item("OperatorAddress2").ToString
        txtOperatorSuburb.Text = dr.Item("OperatorSuburb").ToString
        txtOperatorState.Text = dr.Item("OperatorState").ToString
        txtOperatorPostcode.Text = dr.Item("OperatorPostcode").ToString

    End Sub

    ''' <summary>
    ''' Sends the form's operational profile, hours, addresses and contact details to CCMS as a
    ''' profile update for the approval in txtCCBApprovalID. Before any request is built, the
    ''' authorised person details are fetched and each must be present, and a valid date of effect
    ''' is required.
    ''' </summary>
    Private Sub butUpdateCCMS_Click(sender As System.Object, e As System.EventArgs) Handles butUpdateCCMS.Click
        'Authorised personnel must be provided in the Select * from CCMS DB
        Try
            ' The three checks below read clsCentreDetails after this call; any exception from it
            ' stops the update.
            SetAuthorisedPersonDetails(Me.txtCCBApprovalID.Text.ToString, Nothing)
        Catch ex As Exception
            MsgBox("Had a problem retrieving Authorised Personnel Details", , "Are You Authorised?")
            Exit Sub
        End Try

        ' IsNothing is false for an empty string, so these checks stop only on a missing value,
        ' not a blank one.
        If IsNothing(clsCentreDetails.AuthorisedPersonnelID) Then
            MsgBox("Had a problem retrieving Authorised Personnel Details", , "No Authorised ID")
            Exit Sub
        End If

        If IsNothing(clsCentreDetails.AuthorisedPersonnelFirstName) Then
            MsgBox("Had a problem retrieving Authorised Personnel Details", , "No Authorised First Name")
            Exit Sub
        End If

        If IsNothing(clsCentreDetails.AuthorisedPersonnelLastName) Then
            MsgBox("Had a problem retrieving Authorised Personnel Details", , "No Authorised Last Name")
            Exit Sub
        End If

        Dim CCMSProxy As New CCBApprovalInterface.FaCSIACCBApprovalInterface
        Dim UpdateProfileInput As New CCBApprovalInterface.UpdateProfile_Input
        Dim UpdateProfileOutput As New CCBApprovalInterface.UpdateProfile_Output
        Dim UpdateOperationalProfile As New CCBApprovalInterface.UpdateOperationalProfile


        Dim UserNameToken As Microsoft.Web.Services3.Security.Tokens.UsernameToken
        Dim Policy As Microsoft.Web.Services3.Design.Policy

        'Dim all the vars needed to send this SOAP over to Fac&SIA
        UserNameToken = New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
        ' Same credential and policy setup as the query; the token is built from clsCentreDetails
        ' on every press.
        CCMSProxy.SetClientCredential(UserNameToken)
        Policy = New Microsoft.Web.Services3.Design.Policy()
        Policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())

        CCMSProxy.SetPolicy(Policy)
        CCMSProxy.Url = gblFaCSIA_URL

        'Start Populating UpdateProfileInput class
        UpdateProfileInput.TransactionId = System.Guid.NewGuid().ToString

        UpdateProfileInput.SourceSystemCode = gblSourceSystemCode
        ' Uses the approval ID from the last query or the stored row, not the top box.
        UpdateProfileInput.CCBApprovalId = Me.txtCCBApprovalID.Text
        UpdateProfileInput.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        UpdateProfileInput.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        UpdateProfileInput.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        ' The request carries a list holding this one profile; its fields are filled below.
        Dim UpdateProfiles As New ArrayList
        UpdateProfiles.Add(UpdateOperationalProfile)
        ' txtDateOfEffect must hold a date CDate can parse. Blank or invalid text shows a message
        ' and nothing is sent.
        If Not IsDate(Me.txtDateOfEffect.Text) Then
            MsgBox("Please enter a valid Date of Effect", , "Date of Effect")
            Exit Sub
        End If
        UpdateOperationalProfile.DoE = CDate(Me.txtDateOfEffect.Text)
        UpdateOperationalProfile.DoESpecified = True

        Dim strList As New ArrayList

        ' A day is sent only when both its open and close times are non-blank. The " " entry from
        ' LoadTimeCombos trims to blank, so choosing it drops that day. With Monday to Friday set
        ' and the weekend blank, five Hours entries go out.
        If Me.cmbMonOpen.Text.Trim <> "" And Me.cmbMonClose.Text.Trim <> "" Then
            Dim HrsMon As New CCBApprovalInterface.Hours
            HrsMon.Day = "Monday"
            HrsMon.Open = Me.cmbMonOpen.Text
            HrsMon.Close = Me.cmbMonClose.Text
            strList.Add(HrsMon)
        End If

        If Me.cmbTueOpen.Text.Trim <> "" And Me.cmbTueClose.Text.Trim <> "" Then
            Dim HrsTue As New CCBApprovalInterface.Hours
            HrsTue.Day = "Tuesday"
            HrsTue.Open = Me.cmbTueOpen.Text
            HrsTue.Close = Me.cmbTueClose.Text
            strList.Add(HrsTue)
        End If

        If Me.cmbWedOpen.Text.Trim <> "" And Me.cmbWedClose.Text.Trim <> "" Then
            Dim HrsWed As New CCBApprovalInterface.Hours
            HrsWed.Day = "Wednesday"
            HrsWed.Open = Me.cmbWedOpen.Text
            HrsWed.Close = Me.cmbWedClose.Text
            strList.Add(HrsWed)
        End If

        If Me.cmbThuOpen.Text.Trim <> "" And Me.cmbThuClose.Text.Trim <> "" Then
            Dim HrsThu As New CCBApprovalInterface.Hours
            HrsThu.Day = "Thursday"
            HrsThu.Open = Me.cmbThuOpen.Text
            HrsThu.Close = Me.cmbThuClose.Text
            strList.Add(HrsThu)
        End If

        If Me.cmbFriOpen.Text.Trim <> "" And Me.cmbFriClose.Text.Trim <> "" Then
            Dim HrsFri As New CCBApprovalInterface.Hours
            HrsFri.Day = "Friday"
            HrsFri.Open = Me.cmbFriOpen.Text
            HrsFri.Close = Me.cmbFriClose.Text
            strList.Add(HrsFri)
        End If

        If Me.cmbSatOpen.Text.Trim <> "" And Me.cmbSatClose.Text.Trim <> "" Then
            Dim HrsSat As New CCBApprovalInterface.Hours
            HrsSat.Day = "Saturday"
            HrsSat.Open = Me.cmbSatOpen.Text
            HrsSat.Close = Me.cmbSatClose.Text
            strList.Add(HrsSat)
        End If

        If Me.cmbSunOpen.Text.Trim <> "" And Me.cmbSunClose.Text.Trim <> "" Then
            Dim HrsSun As New CCBApprovalInterface.Hours
            HrsSun.Day = "Sunday"
            HrsSun.Open = Me.cmbSunOpen.Text
            HrsSun.Close = Me.cmbSunClose.Text
            strList.Add(HrsSun)
        End If

        ' Text with a colon, such as "052:30", is sent as typed. Otherwise Val reads the leading
        ' number ("52.5" gives 52.5, "abc" gives 0), and ReturnHourAsString turns that number into
        ' text.
        If Me.txtHrsPerWeek.Text.Contains(":") Then
            UpdateOperationalProfile.HoursPerWeek = Me.txtHrsPerWeek.Text
        Else
            UpdateOperationalProfile.HoursPerWeek = ReturnHourAsString(CDec(Val(Me.txtHrsPerWeek.Text)))
        End If

        ' ToArray with the element type builds an array of Hours rather than Object, matching the
        ' field's type; the array is empty when no day passed the checks.
        UpdateOperationalProfile.ListOfHours = strList.ToArray(GetType(CCBApprovalInterface.Hours))

        UpdateOperationalProfile.NewBusinessBuilding = Me.txtServiceAddress1.Text
        UpdateOperationalProfile.NewBusinessPostcode = Me.txtServicePostcode.Text
        UpdateOperationalProfile.NewBusinessState = Me.txtServiceState.Text
        UpdateOperationalProfile.NewBusinessStreet = Me.txtServiceAddress2.Text
        UpdateOperationalProfile.NewBusinessSuburb = Me.txtServiceSuburb.Text
        UpdateOperationalProfile.NewPostalBuilding = Me.txtPostalAddress1.Text
        UpdateOperationalProfile.NewPostalPostcode = Me.txtPostalPostCode.Text
        UpdateOperationalProfile.NewPostalState = Me.txtPostalState.Text
        UpdateOperationalProfile.NewPostalStreet = Me.txtPostalAddress2.Text
        UpdateOperationalProfile.NewPostalSuburb = Me.txtPostalSuburb.Text
        UpdateOperationalProfile.NewServiceName = Me.txtServiceName.Text
        UpdateOperationalProfile.OperationalStatus = Me.cmbOperationalStatus.Text
        UpdateOperationalProfile.OperationalStatusChangeReason = Me.cmbOprStatusChangeReason.Text
        UpdateOperationalProfile.WeeksPerYear = Me.txtWeeksPerYear.Text

        ' Same typed conversion, giving a one-element array of the profile filled above.
        UpdateProfileInput.ListOfUpdateOperationalProfiles = UpdateProfiles.ToArray(GetType(CCBApprovalInterface.UpdateOperationalProfile))

        UpdateProfileInput.ServiceEmail = Me.txtServiceEmail.Text
        UpdateProfileInput.ServiceFaxNumber = Me.txtServiceFaxNumber.Text
        UpdateProfileInput.ServicePhoneNumber = Me.txtServicePhoneNumber.Text
        UpdateProfileInput.ServiceWebAddress = Me.txtServiceWebAddress.Text

        ' A blank fax box sets the clear flag to "Y" and any text sets "N"; the web address below
        ' works the same way.
        If txtServiceFaxNumber.Text = "" Then
            UpdateProfileInput.ClearServiceFaxNumber = "Y"
        Else
            UpdateProfileInput.ClearServiceFaxNumber = "N"
        End If

        If txtServiceWebAddress.Text = "" Then
            UpdateProfileInput.ClearServiceWebAddress = "Y"
        Else
            UpdateProfileInput.ClearServiceWebAddress = "N"
        End If

        ' On failure the full exception text is shown, and the return message below then comes
        ' from the output object created at its declaration.
        Try
            UpdateProfileOutput = CCMSProxy.UpdateProfile(UpdateProfileInput)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        MsgBox(UpdateProfileOutput.ReturnMessage)

    End Sub

    ''' <summary>
    ''' Runs inside OnLoad's MyBase.OnLoad call, before the approval ID and the stored row are
    ''' loaded.
    ''' </summary>
    Private Sub frmCCMSApprovalCentre_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Pages are removed from the highest index down, so each index still names the intended
        ' page. Removing index 1 first would shift the old page 3 to index 2, and the later
        ' RemoveAt(3) would then fail or remove another page.
        tabCCMSCentreDetails.TabPages.RemoveAt(3)
        tabCCMSCentreDetails.TabPages.RemoveAt(2)
        tabCCMSCentreDetails.TabPages.RemoveAt(1)
    End Sub

    ''' <summary>
    ''' Gives every open and close combo the same 33 items: a blank entry, then half-hour steps from
    ''' 05:00:00 to 20:30:00.
    ''' </summary>
    Private Sub LoadTimeCombos()

        Dim intCounter As Integer
        Dim lstTimes As New List(Of String)

        ' The single space is the no-time choice; the update trims it to blank and skips that day.
        lstTimes.Add(" ")
        lstTimes.Add("05:00:00")
        lstTimes.Add("05:30:00")
        lstTimes.Add("06:00:00")
        lstTimes.Add("06:30:00")
        lstTimes.Add("07:00:00")
        lstTimes.Add("07:30:00")
        lstTimes.Add("08:00:00")
        lstTimes.Add("08:30:00")
        lstTimes.Add("09:00:00")
        lstTimes.Add("09:30:00")
        lstTimes.Add("10:00:00")
        lstTimes.Add("10:30:00")
        lstTimes.Add("11:00:00")
        lstTimes.Add("11:30:00")
        lstTimes.Add("12:00:00")
        lstTimes.Add("12:30:00")
        lstTimes.Add("13:00:00")
        lstTimes.Add("13:30:00")
        lstTimes.Add("14:00:00")
        lstTimes.Add("14:30:00")
        lstTimes.Add("15:00:00")
        lstTimes.Add("15:30:00")
        lstTimes.Add("16:00:00")
        lstTimes.Add("16:30:00")
        lstTimes.Add("17:00:00")
        lstTimes.Add("17:30:00")
        lstTimes.Add("18:00:00")
        lstTimes.Add("18:30:00")
        lstTimes.Add("19:00:00")
        lstTimes.Add("19:30:00")
        lstTimes.Add("20:00:00")
        lstTimes.Add("20:30:00")

        ' 0 To 32 covers exactly the 33 entries above; adding or removing a time needs this bound
        ' changed to match, or the loop skips or overruns entries.
        For intCounter = 0 To 32

            Me.cmbMonOpen.Items.Add(lstTimes(intCounter))
            Me.cmbTueOpen.Items.Add(lstTimes(intCounter))
            Me.cmbWedOpen.Items.Add(lstTimes(intCounter))
            Me.cmbThuOpen.Items.Add(lstTimes(intCounter))
            Me.cmbFriOpen.Items.Add(lstTimes(intCounter))
            Me.cmbSatOpen.Items.Add(lstTimes(intCounter))
            Me.cmbSunOpen.Items.Add(lstTimes(intCounter))

            Me.cmbMonClose.Items.Add(lstTimes(intCounter))
            Me.cmbTueClose.Items.Add(lstTimes(intCounter))
            Me.cmbWedClose.Items.Add(lstTimes(intCounter))
            Me.cmbThuClose.Items.Add(lstTimes(intCounter))
            Me.cmbFriClose.Items.Add(lstTimes(intCounter))
            Me.cmbSatClose.Items.Add(lstTimes(intCounter))
            Me.cmbSunClose.Items.Add(lstTimes(intCounter))

        Next

    End Sub

End Class
