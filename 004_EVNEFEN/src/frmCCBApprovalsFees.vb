' Keeps the fee schedule of one approval on this form and exchanges it with a remote approval web
' service. On load, the centre type fixes the type of care and the approval ID. For OSHC centres
' these come from the approval-type combo instead. The form then fetches the authorised person and
' builds the grid's drop-down lists (FormatGrid) and the contact list (ApprovalChanged). ButSync
' queries the service and copies the current fee header into the fields and the fee rows into
' GridFees. butUpload reads those fields and rows back into an UpdateFees request. Every query and
' request reads its approval ID from txtCCBApprovalID, so that box must be set before either
' button is used.
Imports MySql.Data.MySqlClient
Imports Janus.Windows.GridEX
Imports EVNEFEN.modCCMS
Imports EVNEFEN.modTablesForXML
Imports EVNEFEN.modCalendar
Imports System.Net.Mail
Imports EVNEFEN.modLibrary
Imports EVNEFEN.modPublicVars
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Models


Public Class frmCCBApprovalsFees

    Private ds As New DataSet
    Private dtFees As DataTable
    Private dtFeeHeader As DataTable
    Private SelectedHeaderRow As DataRow
    ''' <summary>
    ''' Holds a type-of-care code such as "LDC" or "ASC". FormatGrid chooses the Period drop-down
    ''' entries from it, so it must be set before FormatGrid runs.
    ''' </summary>
    Private SelectedTypeOfCare As String
    ''' <summary>
    ''' Holds the approval ID picked for the current type of care. It is copied into
    ''' txtCCBApprovalID, which is the value the database query and both service calls actually
    ''' read.
    ''' </summary>
    Private SelectedApprovalID As String
    Private dt_Find As DataTable
    ''' <summary>
    ''' Holds the contact personnel list for the selected approval. It is the data source of
    ''' cmbMyChildContactPersonnelId and is looked up again when the selection changes.
    ''' </summary>
    Private dtPersonals As New DataTable
    Private dr_CurrentRecord As DataRow
    Private LoggedOnAsAuthorisedPerson As Boolean

    ' ===========================   Form Events =========================
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LoggedOnAsAuthorisedPerson = False
    End Sub
    ''' <summary>
    ''' Configures the form for the centre type, loads the authorised person, and builds the grid
    ''' lists and the contact list, in that order.
    ''' </summary>
    Private Sub frmCCBApprovalsFees_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbApprovalType.Visible = False
        lblDisplayTOC.Top = 15
        lblDisplayTOC.Left = 130

        ' OSHC centres carry several approvals, so here the type of care is left unset until
        ' cmbApprovalType is chosen. The grid shows a single rate column captioned "Rate $".
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            lblApprovalType.Visible = True
            cmbApprovalType.Visible = True
            lblDisplayTOC.Visible = False
            GridFees.RootTable.Columns("RateMax").Visible = False
            GridFees.RootTable.Columns("RateMin").Caption = "Rate $"
        ElseIf clsCentreDetails.CentreType = TypeOfCentre.LongDayCare Then
            ' LDC hides RateMax but keeps the RateMin caption from the designer. Centre types with
            ' no branch here leave RateMax visible and SelectedTypeOfCare unset.
            SelectedTypeOfCare = "LDC"
            SelectedApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC
            lblDisplayTOC.Text = "LDC"
            GridFees.RootTable.Columns("RateMax").Visible = False

		ElseIf clsCentreDetails.CentreType = TypeOfCentre.Occasional Then
			SelectedTypeOfCare = "OCC"
			SelectedApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC
			lblDisplayTOC.Text = "OCC"
			GridFees.RootTable.Columns("RateMax").Visible = False
			GridFees.RootTable.Columns("RateMin").Caption = "Rate $"

		ElseIf clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
			SelectedTypeOfCare = "PS"
			SelectedApprovalID = clsCentreDetails.ServiceCCBApprovalIDPS
			lblDisplayTOC.Text = "PS"
			GridFees.RootTable.Columns("RateMax").Visible = False
			GridFees.RootTable.Columns("RateMin").Caption = "Rate $"

		End If
		' The text box, not the field, is what ApprovalChanged and the service calls read.
		txtCCBApprovalID.Text = SelectedApprovalID

        'Update Authorised Personnel ID
        'Get Personnel ID for authorised person Ph 4.67.5
        If SelectedApprovalID > "" Then
            Try
                ' If this outer call throws, the message is shown and Load carries on to the
                ' checks, FormatGrid and ApprovalChanged.
                SetAuthorisedPersonDetails(txtCCBApprovalID.Text.ToString, Nothing)
                Try
                    SetAuthorisedPersonDetails(txtCCBApprovalID.Text.ToString, Nothing)
                    ' The boxes show AuthorisedPersonnelFirstName and LastName,
                    ' the same names the upload sends.
                    txtAuthorisedPersonFirstname.Text = clsCentreDetails.AuthorisedPersonnelFirstName
                    txtAuthorisedPersonLastname.Text = clsCentreDetails.AuthorisedPersonnelLastName
                    txtAuthorisedPersonID.Text = clsCentreDetails.AuthorisedPersonnelID
                Catch ex As Exception
                    ' Failure inside the inner block leaves Load at once. FormatGrid and
                    ' ApprovalChanged then do not run, so the grid value lists and the contact
                    ' combo are never filled.
                    MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "Are You Authorised?")
                    Exit Sub
                End Try
            Catch ex As Exception
                MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "Are You Authorised?")
            End Try
            ' These checks only warn; unlike the approval-type handler, Load continues past a
            ' missing ID or name.
            If IsNothing(clsCentreDetails.AuthorisedPersonnelID) = True Then
                MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "No Authorised ID")
            End If
            If IsNothing(clsCentreDetails.AuthorisedPersonnelFirstName) = True Then
                MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "No Authorised First Name")
            End If
            If IsNothing(clsCentreDetails.AuthorisedPersonnelLastName) = True Then
                MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "No Authorised Last Name")
            End If
        End If
        ' FormatGrid needs SelectedTypeOfCare already set by the branches above. For OSHC it is
        ' Nothing here, so the Period list holds only its blank entry.
        FormatGrid()

        ApprovalChanged()

        Exit Sub

    End Sub
    ''' <summary>
    ''' Rebuilds the AgeGroup and Period drop-down lists from scratch. It is called again whenever
    ''' the type of care changes, so the lists always match the current selection.
    ''' </summary>
    Private Sub FormatGrid()

        ' Clearing first stops repeated calls from appending duplicate entries.
        GridFees.RootTable.Columns("AgeGroup").ValueList.Clear()
        GridFees.RootTable.Columns("Period").ValueList.Clear()

        ' The blank entry comes first in both lists, letting a cell be emptied. butUpload skips
        ' any row whose AgeGroup or Period text is empty.
        GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("", ""))
        ' OSHC centres get only the two older age bands, three entries including the blank. Every
        ' other centre type gets all five bands plus the blank.
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("", ""))
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("36 Months - Preschool Age", "36 Months - Preschool Age"))
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("Over Preschool Age", "Over Preschool Age"))
        Else
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("", ""))
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("0 - 12 Months", "0 - 12 Months"))
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("13 - 24 Months", "13 - 24 Months"))
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("25 - 35 Months", "25 - 35 Months"))
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("36 Months - Preschool Age", "36 Months - Preschool Age"))
            GridFees.RootTable.Columns("AgeGroup").ValueList.Add(New GridEXValueListItem("Over Preschool Age", "Over Preschool Age"))
        End If

        ' The Period entries depend on the type-of-care code. "PS", Nothing and "" match no Case
        ' here, so for those the list keeps only the blank entry.
        Select Case SelectedTypeOfCare
            Case "ASC"
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Hourly", "Hourly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Weekly", "Weekly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("After School Care Session", "After School Care Session"))
            Case "BSC"
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Hourly", "Hourly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Weekly", "Weekly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Before School Care Session", "Before School Care Session"))
            Case "VAC"
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Hourly", "Hourly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Weekly", "Weekly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Full Day Session", "Full Day Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Half Day Session", "Half Day Session"))
            Case "FDC", "IHC"
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Hourly", "Hourly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Weekly", "Weekly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Full Day Session", "Full Day Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Half Day Session", "Half Day Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("After School Care Session", "After School Care Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Before School Care Session", "Before School Care Session"))
            Case "OCC"
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Hourly", "Hourly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Weekly", "Weekly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Full Day Session", "Full Day Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Half Day Session", "Half Day Session"))

            Case "LDC"
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Hourly", "Hourly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Weekly", "Weekly"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Full Day Session", "Full Day Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Half Day Session", "Half Day Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Preschool Session", "Preschool Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("After School Care Session", "After School Care Session"))
                GridFees.RootTable.Columns("Period").ValueList.Add(New GridEXValueListItem("Before School Care Session", "Before School Care Session"))
        End Select
    End Sub

    ''' <summary>
    ''' Reloads the contact list for the approval ID in txtCCBApprovalID and resets the combo to its
    ''' blank first row.
    ''' </summary>
    Private Sub ApprovalChanged()

        ' Clearing first keeps a second call from adding the new approval's people to the previous
        ' list.
        dtPersonals.Rows.Clear()
        ' The query keeps only current personnel flagged as authorised or key personnel, where -1
        ' is the stored True value. The ID is escaped before being placed in the SQL text.
        Vars.gblDBConnector.FillDataTable(dtPersonals, " Select CCMSPersonnelId,Firstname,Lastname,EmailAddress,PhoneNumber, concat_ws(' ',Firstname,Lastname) as FullName from Approvals_Users Where CCBApprovalID = '" & MySqlHelper.EscapeString(Me.txtCCBApprovalID.Text) & "' and IsCurrent = -1  and (IsAuthorisedPerson = -1 or IsKeyPersonnel = -1) ")
        Me.cmbMyChildContactPersonnelId.DisplayMember = "FullName"
        Me.cmbMyChildContactPersonnelId.ValueMember = "CCMSPersonnelId"

        ' This blank row sets only FullName, so its CCMSPersonnelId is DBNull. butUpload and the
        ' selection handler both treat a DBNull value as "no contact chosen".
        Dim row As DataRow = dtPersonals.NewRow()
        row("FullName") = " "
        dtPersonals.Rows.InsertAt(row, 0)
        Me.cmbMyChildContactPersonnelId.DataSource = dtPersonals
        ' Selecting index 0 raises SelectedIndexChanged on the blank row, which empties the four
        ' contact text boxes.
        Me.cmbMyChildContactPersonnelId.SelectedIndex = 0

    End Sub
    '-----------------------
    'EVENT HANDLING
    '----------------------
    Private Sub btnAddFee_Click(sender As Object, e As EventArgs) Handles btnAddFee.Click
        ' Appends an empty row to the grid. Refresh and DoEvents repaint the grid before the
        ' handler returns.
        GridFees.AddItem()
        GridFees.Refresh()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Used by OSHC centres: maps the chosen code to its approval ID, then reloads contacts, the
    ''' authorised person and the grid lists.
    ''' </summary>
    Private Sub cmbApprovalType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbApprovalType.SelectedIndexChanged
        If cmbApprovalType.Text = "BSC" Then
            SelectedTypeOfCare = "BSC"
            SelectedApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC
		ElseIf cmbApprovalType.Text = "ASC" Then
			SelectedTypeOfCare = "ASC"
			SelectedApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC
		ElseIf cmbApprovalType.Text = "VAC" Then
			SelectedTypeOfCare = "VAC"
			SelectedApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC
		Else
			SelectedTypeOfCare = ""
			SelectedApprovalID = ""
		End If
		txtCCBApprovalID.Text = SelectedApprovalID

        ' The contact list is reloaded before the authorised person checks. A failed check below
        ' therefore still leaves the new approval's contacts in place.
        ApprovalChanged()


        'Update Authorised Personnel ID
        'Get Personnel ID for authorised person Ph 4.67.5
        Try
            ' Unlike Load, a failure at either Try level ends the handler, so FormatGrid is
            ' skipped.
            SetAuthorisedPersonDetails(txtCCBApprovalID.Text.ToString, Nothing)
            Try
                SetAuthorisedPersonDetails(txtCCBApprovalID.Text.ToString, Nothing)
                txtAuthorisedPersonFirstname.Text = clsCentreDetails.AuthorisedPersonnelFirstName
                txtAuthorisedPersonLastname.Text = clsCentreDetails.AuthorisedPersonnelLastName
                txtAuthorisedPersonID.Text = clsCentreDetails.AuthorisedPersonnelID
            Catch ex As Exception
                MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "Are You Authorised?")
                Exit Sub
            End Try
        Catch ex As Exception
            MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "Are You Authorised?")
            Exit Sub
        End Try
        ' Each missing value also ends the handler before FormatGrid. The Period list then keeps
        ' the entries of the previous type of care.
        If IsNothing(clsCentreDetails.AuthorisedPersonnelID) = True Then
            MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "No Authorised ID")
            Exit Sub
        End If
        If IsNothing(clsCentreDetails.AuthorisedPersonnelFirstName) = True Then
            MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "No Authorised First Name")
            Exit Sub
        End If
        If IsNothing(clsCentreDetails.AuthorisedPersonnelLastName) = True Then
            MsgBox("Had a problem retrieving Authorised Personnel Details", MsgBoxStyle.OkOnly, "No Authorised Last Name")
            Exit Sub
        End If

        ' Runs last, so the Period list changes only once the authorised person has been found.
        FormatGrid()

    End Sub

    Private Sub btnDeleteFee_Click(sender As Object, e As EventArgs) Handles btnDeleteFee.Click

        ' GetRow returns the grid's current row, or Nothing when no row is current, in which case
        ' nothing is deleted.
        Dim CurrentRow As GridEXRow = GridFees.GetRow()
		If IsNothing(CurrentRow) Then Exit Sub
		CurrentRow.Delete()
	End Sub

    ''' <summary>
    ''' Copies the chosen person's names into the contact boxes. The blank first row, whose value is
    ''' DBNull, clears them instead.
    ''' </summary>
    Private Sub cmbContactPeron_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMyChildContactPersonnelId.SelectedIndexChanged
		Dim CCMSPersonnelId As String
		If (cmbMyChildContactPersonnelId.SelectedValue IsNot Nothing) AndAlso (Not IsDBNull(cmbMyChildContactPersonnelId.SelectedValue)) Then
			CCMSPersonnelId = CStr(cmbMyChildContactPersonnelId.SelectedValue)
			' This filters the in-memory contact table by the selected ID. No more than one match
			' is expected, and only the first is used.
			Dim SelectedRow As DataRow() = dtPersonals.Select("CCMSPersonnelId = '" & CCMSPersonnelId & "'")
			If SelectedRow.Length > 0 Then
				txtMyChildContactFirstname.Text = SelectedRow(0)("Firstname").ToString
				txtMyChildContactLastname.Text = SelectedRow(0)("Lastname").ToString
				' Email and phone come from the centre's details, not from the person's
				' EmailAddress and PhoneNumber columns. Every contact therefore shows the same
				' email and phone.
				txtEmail.Text = clsCentreDetails.EmailAddress.ToString
				txtPhone.Text = clsCentreDetails.Phone.ToString
			End If
		Else
			txtMyChildContactFirstname.Text = ""
			txtMyChildContactLastname.Text = ""
			txtEmail.Text = ""
			txtPhone.Text = ""

		End If

	End Sub

    ''' <summary>
    ''' Builds an UpdateFees request from the header fields and the valid grid rows, sends it to the
    ''' service, and shows its reply.
    ''' </summary>
    Private Sub butUpload_Click(sender As Object, e As EventArgs) Handles butUpload.Click

        ' A contact must be chosen because its ID is sent as MyChildContactPersonnelId. Index 0
        ' gives DBNull and fails here.
        If IsNothing(cmbMyChildContactPersonnelId.SelectedValue) = True Or IsDBNull(cmbMyChildContactPersonnelId.SelectedValue) = True Then
            MsgBox("Contact Details Required", MsgBoxStyle.OkOnly, "Contact Details")
            Exit Sub
        End If

		Dim CCBApprovalInterface As New CCBApprovalInterface.FaCSIACCBApprovalInterface
		Dim UserInput As New CCBApprovalInterface.UpdateFees_Input
		Dim FeeHeaderInput As New CCBApprovalInterface.UpdateFeeHeader
		Dim CCBInterfaceOutput As New CCBApprovalInterface.UpdateFees_Output
		Dim UpdateFeesArray As New ArrayList
		'SECURITY STUFF
		Dim MyToken As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(
			clsCentreDetails.CCMSLoginID,
			clsCentreDetails.CCMSPassword,
			Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
        ' The username token carries the centre's login and password in plain form. The
        ' UsernameOverTransportAssertion policy relies on the transport to carry it.
        CCBApprovalInterface.SetClientCredential(MyToken)
        Dim epolicy As New Microsoft.Web.Services3.Design.Policy()
        epolicy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
        CCBApprovalInterface.SetPolicy(epolicy)
        CCBApprovalInterface.Url = gblFaCSIA_URL
        ' Each upload gets a new GUID as its transaction ID, so a repeated click is a separate
        ' transaction.
        UserInput.TransactionId = System.Guid.NewGuid.ToString
        UserInput.SourceSystemCode = gblSourceSystemCode
        UserInput.CCBApprovalId = txtCCBApprovalID.Text
        UserInput.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        UserInput.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        UserInput.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID
        ' Taking the Date part drops the time of day without any culture-dependent string
        ' conversion.
        FeeHeaderInput.DoE = dtpDOE.Value.Date
        ' DoE is sent only when the date picker's check box is ticked. Otherwise DoESpecified is
        ' False and the date value goes unused.
        FeeHeaderInput.DoESpecified = dtpDOE.Checked
        FeeHeaderInput.TransportService = cmbTransportService.Text.ToString
        FeeHeaderInput.EducationalPrograms = cmbEducationalPrograms.Text.ToString
        FeeHeaderInput.ExcursionIncursion = cmbExcursionIncursion.Text.ToString
        ' A levy that NumCheck reads as 0 is sent as AdditionalLevy "N" with amount 0. Any other
        ' value is sent as "Y" with the box text converted to Decimal, for example "12.50" becomes
        ' 12.50.
        If NumCheck(txtLevyAmount.Text) = 0 Then
            FeeHeaderInput.AdditionalLevy = "N"
			FeeHeaderInput.LevyAmountSpecified = True
			FeeHeaderInput.LevyAmount = 0
        Else
            FeeHeaderInput.AdditionalLevy = "Y"
            FeeHeaderInput.LevyAmountSpecified = True
            FeeHeaderInput.LevyAmount = CType(txtLevyAmount.Text, Decimal)
        End If

        FeeHeaderInput.Email = txtEmail.Text.ToString
        FeeHeaderInput.Phone = txtPhone.Text.ToString
        FeeHeaderInput.Website = txtWebsite.Text.ToString
        ' The guard above makes SelectedValue non-null here, so ToString cannot fail on Nothing.
        FeeHeaderInput.MyChildContactPersonnelId = Me.cmbMyChildContactPersonnelId.SelectedValue.ToString
        FeeHeaderInput.AdditionalComments = txtAdditionalComments.Text.ToString
        Dim CurrentRow As GridEXRow
        ' A row is sent only when AgeGroup, Period and RateMin all have text; partly filled rows
        ' are dropped without warning. FeeDetailRowId is not sent, so every upload carries the
        ' whole visible list. RateMin must convert to Decimal or the upload is abandoned.
        For Each CurrentRow In GridFees.GetRows
            Dim FeeItem As New CCBApprovalInterface.Fees
            Dim isGood As Boolean = False
            ' String > "" is True only for non-empty text. An empty cell, whose Text is "", fails
            ' the test.
            If CurrentRow.Cells("AgeGroup").Text > "" _
            AndAlso CurrentRow.Cells("Period").Text > "" _
            AndAlso CurrentRow.Cells("RateMin").Text > "" Then isGood = True

            If isGood = True Then
                Dim UpdateFeeItem As New CCBApprovalInterface.UpdateFees
                UpdateFeeItem.AgeGroup = CurrentRow.Cells("AgeGroup").Text.ToString
                UpdateFeeItem.Period = CurrentRow.Cells("Period").Text.ToString
                Try
                    UpdateFeeItem.RateMin = CType(CurrentRow.Cells("RateMin").Text, Decimal)
                Catch ex As Exception
                    MsgBox("Rate must be a number: " & CurrentRow.Cells("RateMin").Text, MsgBoxStyle.OkOnly, "Uploading Failed")
                    Exit Sub
                End Try
                ' Only Family Day Care sends its own RateMax. Other centre types send RateMin
                ' twice, so a rate of 55.00 goes out as RateMin 55.00 and RateMax 55.00.
                If clsCentreDetails.CentreType = TypeOfCentre.FamilyDayCare Then
                    UpdateFeeItem.RateMax = CType(CurrentRow.Cells("RateMax").Text.ToString, Decimal)
                Else
                    UpdateFeeItem.RateMax = CType(CurrentRow.Cells("RateMin").Text.ToString, Decimal)
                End If
                ' Each meal or nappies check box becomes "Y" or "N", the form the service uses and
                ' the form ButSync converts back with = "Y".
                UpdateFeeItem.NappiesIncluded = If(CType(CurrentRow.Cells("NappiesIncluded").Value, Boolean), "Y", "N")
                UpdateFeeItem.BreakfastIncluded = If(CType(CurrentRow.Cells("BreakfastIncluded").Value, Boolean), "Y", "N")
                UpdateFeeItem.MorningTeaIncluded = If(CType(CurrentRow.Cells("MorningTeaIncluded").Value, Boolean), "Y", "N")
                UpdateFeeItem.LunchIncluded = If(CType(CurrentRow.Cells("LunchIncluded").Value, Boolean), "Y", "N")
                UpdateFeeItem.AfternoonTeaIncluded = If(CType(CurrentRow.Cells("AfternoonTeaIncluded").Value, Boolean), "Y", "N")
                UpdateFeeItem.OtherMealsIncluded = If(CType(CurrentRow.Cells("OtherMealsIncluded").Value, Boolean), "Y", "N")
                UpdateFeesArray.Add(UpdateFeeItem)
            End If
        Next
        UserInput.UpdateFeeHeader = FeeHeaderInput

        Try
            ' ArrayList.ToArray with a type returns an untyped Array. DirectCast gives it the
            ' UpdateFees() type the request field requires; with no valid rows it is an empty
            ' array.
            UserInput.UpdateFeeHeader.ListOfUpdateFees = DirectCast(UpdateFeesArray.ToArray(GetType(CCBApprovalInterface.UpdateFees)), CCBApprovalInterface.UpdateFees())
			' In debug mode the request is also passed to ConvertWSDLtoXML before it is sent.
			If RunInDebugMode Then
				ConvertWSDLtoXML(UserInput, "UpdateFeesRequest")
			End If
			' Call the Service Interface to update and capture any Validaton Errors

			CCBInterfaceOutput = CCBApprovalInterface.UpdateFees(UserInput)
            ' A positive ReturnCode shows ReturnError as a failure. ReturnMessage is then shown in
            ' every case, whether the upload succeeded or failed.
            If CDbl(CCBInterfaceOutput.ReturnCode) > 0 Then
                MsgBox(CCBInterfaceOutput.ReturnError, MsgBoxStyle.OkOnly, "Uploading Failed")
            End If
            MsgBox(CCBInterfaceOutput.ReturnMessage.ToString)
        Catch ex As Exception
            ' If UpdateFees itself throws, CCBInterfaceOutput is still the empty instance created
            ' above, so only the exception message carries information.
            MsgBox(ex.Message & vbCrLf & CCBInterfaceOutput.ReturnMessage, MsgBoxStyle.OkOnly, "Uploading Failed")
        End Try
        Exit Sub

    End Sub


	''' <summary>
	''' Queries the service for the approval in txtCCBApprovalID and loads its current fee header
	''' and fees into the form, replacing what is shown.
	''' </summary>
	Private Sub ButSync_Click(sender As Object, e As EventArgs) Handles ButSync.Click
		' An empty approval ID means no type of care is selected, so no query is sent.
		If txtCCBApprovalID.Text.Length = 0 Then
			MsgBox("Type of Care needs to be selected", vbOKOnly, "Type Of Care")
			Exit Sub
		End If
		'Create the proxy object to the service
		Dim CCBApprovalInterface As New CCBApprovalInterface.FaCSIACCBApprovalInterface
		Dim UserInput As New CCBApprovalInterface.QueryCCBApproval_Input
		Dim CCBInterfaceOutput As New CCBApprovalInterface.QueryCCBApproval_Output
		'SECURITY STUFF
		Dim epolicy As New Microsoft.Web.Services3.Design.Policy()
		epolicy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
		Dim MyToken As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(
			clsCentreDetails.CCMSLoginID,
			clsCentreDetails.CCMSPassword,
			Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
		CCBApprovalInterface.SetClientCredential(MyToken)
		CCBApprovalInterface.SetPolicy(epolicy)
		CCBApprovalInterface.Url = gblFaCSIA_URL
		'The approval ID
		UserInput.TransactionId = System.Guid.NewGuid.ToString
		UserInput.SourceSystemCode = gblSourceSystemCode
		UserInput.CCBApprovalId = txtCCBApprovalID.Text

		Try

			'The query returns a Return COde and message whether or not the call is successful
			'or if there are validation errors.
			CCBInterfaceOutput = CCBApprovalInterface.QueryCCBApproval(UserInput)

            Dim CCBApproval As New CCBApprovalInterface.Approval
            Dim CCBApprovalFeeHeader As New CCBApprovalInterface.FeeHeader
            Dim CCBApprovalFee As New CCBApprovalInterface.Fees
            CCBApproval = CCBInterfaceOutput.Approval


            'If no icom don't process any further
            If IsNothing(CCBApproval) Then
                MsgBox("No Records Found")
                Exit Sub
            End If

            ' Load the current Fee Header and its fees into the form
            For Each eachFeeHeader In CCBApproval.ListOfFeeHeaders
                If eachFeeHeader.Current = "Y" Then
                    txtCCBApprovalID.Text = CCBApproval.CCBApprovalId.ToString
                    txtAuthorisedPersonFirstname.Text = eachFeeHeader.UpdateAuthorisedPersonFirstName
                    txtAuthorisedPersonLastname.Text = eachFeeHeader.UpdateAuthorisedPersonLastName
                    txtAuthorisedPersonID.Text = eachFeeHeader.UpdateAuthorisedPersonId
                    ' DoE and ExpiryDate pass through CStr and the picker's Text, so they are
                    ' converted as strings in the current culture.
                    dtpDOE.Text = CStr(eachFeeHeader.DoE)
                    dtpExpiry.Text = CStr(eachFeeHeader.ExpiryDate)
                    cmbTransportService.Text = eachFeeHeader.TransportService.ToString
                    cmbEducationalPrograms.Text = eachFeeHeader.EducationalPrograms.ToString
                    cmbExcursionIncursion.Text = eachFeeHeader.ExcursionIncursion.ToString
                    txtLevyAmount.Text = eachFeeHeader.LevyAmount.ToString
                    cmbFeeStatus.Text = eachFeeHeader.FeeStatus.ToString
                    ' The combo is blanked, and the contact names, phone and email come from the
                    ' header rather than from dtPersonals. An upload right after a sync therefore
                    ' needs a contact chosen again.
                    cmbMyChildContactPersonnelId.Text = ""
                    txtMyChildContactFirstname.Text = eachFeeHeader.MyChildContactFirstName
                    txtMyChildContactLastname.Text = eachFeeHeader.MyChildContactLastName
                    txtPhone.Text = eachFeeHeader.MyChildContactPhone
                    txtEmail.Text = eachFeeHeader.Email
                    txtWebsite.Text = eachFeeHeader.Website
                    txtAdditionalComments.Text = eachFeeHeader.AdditionalCommentsForPublication
                    Dim RowIndex As Integer = 0
                    GridFees.ClearItems()
                    ' Sorting is off while loading so that each new row stays at position
                    ' RowIndex. GetDataRows()(RowIndex) then returns the row just added, not a row
                    ' moved by the sort.
                    GridFees.AutomaticSort = False
                    For Each eachFee In eachFeeHeader.ListOfFees
                        GridFees.AddItem()
                        GridFees.Refresh()
                        ' RowIndex counts the rows added since ClearItems, so for the third fee it
                        ' is 2 and picks the third data row.
                        Dim FeeRow As GridEXRow = GridFees.GetDataRows()(RowIndex)
                        FeeRow.BeginEdit()
                        ' Cells are set by position: 0 FeeDetailRowId, 1 AgeGroup, 2 Period, 3
                        ' RateMin, 4 RateMax, then the six meal and nappies flags. The grid's
                        ' column order must match this.
                        FeeRow.Cells(0).Value = eachFee.FeeDetailRowId.ToString
                        FeeRow.Cells(1).Value = eachFee.AgeGroup.ToString
                        FeeRow.Cells(2).Value = eachFee.Period.ToString
                        FeeRow.Cells(3).Value = eachFee.RateMin.ToString
                        FeeRow.Cells(4).Value = eachFee.RateMax.ToString
                        ' Each flag becomes a Boolean for a check box column: True only for "Y",
                        ' False for anything else.
                        FeeRow.Cells(5).Value = eachFee.NappiesIncluded = "Y"
                        FeeRow.Cells(6).Value = eachFee.BreakfastIncluded = "Y"
                        FeeRow.Cells(7).Value = eachFee.MorningTeaIncluded = "Y"
                        FeeRow.Cells(8).Value = eachFee.LunchIncluded = "Y"
                        FeeRow.Cells(9).Value = eachFee.AfternoonTeaIncluded = "Y"
                        FeeRow.Cells(10).Value = eachFee.OtherMealsIncluded = "Y"
                        FeeRow.EndEdit()
                        GridFees.Refresh()
                        RowIndex += 1
                    Next
                End If
            Next
            ' Sorting is turned back on and columns resized only after every current header has
            ' been loaded.
            GridFees.AutomaticSort = True
            GridFees.AutoSizeColumns()
            GridFees.ColumnAutoResize = True

        Catch ex As Exception
            ' ReturnError is added when the service supplied one. A NullReferenceException from an
            ' empty fee list, for example, is shown with only its own message.
            If Not IsNothing(CCBInterfaceOutput.ReturnError) Then
                MsgBox(ex.Message & vbCr & CCBInterfaceOutput.ReturnError.ToString)
            Else
                MsgBox(ex.Message)
            End If
            Exit Sub
        End Try
        MsgBox("Synchronise Complete")

    End Sub

    ''' <summary>
    ''' Has no Handles clause. It loads every fee header and all of its fees from the query into
    ''' DataSet tables shaped like Approvals_FeesHeader and Approvals_FeesDetails, and binds the
    ''' header table to GridFees.
    ''' </summary>
    Private Sub Old_ButSync_Click()
		If txtCCBApprovalID.Text.Length = 0 Then
			MsgBox("Type of Care needs to be selected", vbOKOnly, "Type Of Care")
			Exit Sub
		End If
		'Create the proxy object to the service
		Dim CCBApprovalInterface As New CCBApprovalInterface.FaCSIACCBApprovalInterface
		Dim UserInput As New CCBApprovalInterface.QueryCCBApproval_Input
		Dim CCBInterfaceOutput As New CCBApprovalInterface.QueryCCBApproval_Output
		'SECURITY STUFF
		Dim epolicy As New Microsoft.Web.Services3.Design.Policy()
		epolicy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
		Dim MyToken As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(
			clsCentreDetails.CCMSLoginID,
			clsCentreDetails.CCMSPassword,
			Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
		CCBApprovalInterface.SetClientCredential(MyToken)
		CCBApprovalInterface.SetPolicy(epolicy)
		CCBApprovalInterface.Url = gblFaCSIA_URL
		'The approval ID
		UserInput.TransactionId = System.Guid.NewGuid.ToString
		UserInput.SourceSystemCode = gblSourceSystemCode
		UserInput.CCBApprovalId = txtCCBApprovalID.Text
		Try
			'The query returns a Return COde and message whether or not the call is successful
			'or if there are validation errors.
			CCBInterfaceOutput = CCBApprovalInterface.QueryCCBApproval(UserInput)
			Dim CCBApproval As New CCBApprovalInterface.Approval
			Dim CCBApprovalFeeHeader As New CCBApprovalInterface.FeeHeader
			Dim CCBApprovalFee As New CCBApprovalInterface.Fees
			CCBApproval = CCBInterfaceOutput.Approval


			'If no icom don't process any further
			If IsNothing(CCBApprovalFeeHeader) Then
				MsgBox("No Records Found")
				Exit Sub
			End If

			'  Retrieving XML data into a dataset.
			Dim myConnection As New MySqlConnection(gblConnectionString)
			Using myCommand As New MySqlDataAdapter("Select * From Approvals_FeesHeader", myConnection)
				Using ds
					' FillSchema gives the table the database columns and key before Fill loads
					' the stored rows.
					myCommand.FillSchema(ds, SchemaType.Source, "Approvals_FeesHeader")

					myCommand.Fill(ds, "Approvals_FeesHeader")


					' Remove existing records
					Try
						' Delete only marks each row as deleted, so the For Each over the rows is
						' not disturbed. AcceptChanges then removes them, leaving an empty table
						' with the database schema.
						Using table As DataTable = ds.Tables("Approvals_FeesHeader")
							' Delete records from previous downloads
							For Each row As DataRow In table.Rows
								row.Delete()
							Next
							table.AcceptChanges()
						End Using
					Catch ex As Exception
						MsgBox("Error while trying to remove existing Fee Header Details", vbOKOnly, "Fee Header Details Not Updated")
					End Try


					'Create Grid From Fee Header Table
					Me.GridFees.DataSource = ds.Tables("Approvals_FeesHeader")


					' Lets Load that CCBApprovals(Only One), and Fee Header items into a dataset
					For Each eachFeeHeader In CCBApproval.ListOfFeeHeaders

						' Rows.Add() with no values creates and appends an empty row, which the
						' lines below fill in field by field.
						Dim NewRow As DataRow = ds.Tables("Approvals_FeesHeader").Rows.Add()

						NewRow("CCBApprovalID") = CCBApproval.CCBApprovalId.ToString
						NewRow("LastUpdatedOn") = eachFeeHeader.LastUpdatedOn.ToShortDateString
						NewRow("AdditionalComments") = eachFeeHeader.AdditionalComments
						NewRow("AdditionalCommentsForPublication") = eachFeeHeader.AdditionalCommentsForPublication
						NewRow("AdditionalLevy") = eachFeeHeader.AdditionalLevy.ToString = "Y"
						NewRow("ExpiryDate") = eachFeeHeader.ExpiryDate
						NewRow("MyChildContactEmail") = eachFeeHeader.MyChildContactEmail
						NewRow("Phone") = eachFeeHeader.Phone
						NewRow("UpdateAuthorisedPersonFirstName") = eachFeeHeader.UpdateAuthorisedPersonFirstName
						NewRow("UpdateAuthorisedPersonId") = eachFeeHeader.UpdateAuthorisedPersonId
						NewRow("UpdateAuthorisedPersonLastName") = eachFeeHeader.UpdateAuthorisedPersonLastName
						' Yes/no values from the service become Booleans by comparing with "Y", as
						' AdditionalLevy does above.
						NewRow("IsCurrent") = eachFeeHeader.Current.ToString = "Y"
						NewRow("FeeHeaderRowId") = eachFeeHeader.FeeHeaderRowId
						NewRow("DoE") = eachFeeHeader.DoE
						NewRow("ExpiryDate") = eachFeeHeader.ExpiryDate
						NewRow("TransportService") = eachFeeHeader.TransportService
						NewRow("EducationalPrograms") = eachFeeHeader.EducationalPrograms
						NewRow("ExcursionIncursion") = eachFeeHeader.ExcursionIncursion
						NewRow("LevyAmount") = eachFeeHeader.LevyAmount
						NewRow("FeeStatus") = eachFeeHeader.FeeStatus
						NewRow("MyChildContactPersonnelId") = eachFeeHeader.MyChildContactPersonnelId
						NewRow("MyChildContactFirstName") = eachFeeHeader.MyChildContactFirstName
						NewRow("MyChildContactLastName") = eachFeeHeader.MyChildContactLastName
						NewRow("MyChildContactPhone") = eachFeeHeader.MyChildContactPhone
						NewRow("Email") = eachFeeHeader.Email
						NewRow("Website") = eachFeeHeader.Website


						'  Retrieving XML data into a dataset.
						Using myCommand2 As New MySqlDataAdapter("Select * From Approvals_FeesDetails", myConnection)
							Using ds
								myCommand2.FillSchema(ds, SchemaType.Source, "Approvals_FeesDetails")

								myCommand2.Fill(ds, "Approvals_FeesDetails")

								' Remove existing records
								Try
									Using table As DataTable = ds.Tables("Approvals_FeesDetails")
										' Delete records from previous downloads
										For Each row As DataRow In table.Rows
											' Without an AcceptChanges here the deleted rows stay
											' in the table, still marked Deleted, next to the new
											' rows added below.
											row.Delete()
										Next
									End Using
								Catch ex As Exception
									MsgBox("Error while trying to remove existing Fee Details", vbOKOnly, "Fee Details Not Updated")
								End Try

								' Each fee row is linked to its header through FeeHeaderRowID and
								' to the approval through CCBApprovalID.
								For Each eachFee In eachFeeHeader.ListOfFees
									Dim NewRow1 As DataRow = ds.Tables("Approvals_FeesDetails").Rows.Add()
									NewRow1("CCBApprovalID") = CCBApproval.CCBApprovalId.ToString
									NewRow1("AfternoonTeaIncluded") = eachFee.AfternoonTeaIncluded.ToString = "Y"
									NewRow1("BreakfastIncluded") = eachFee.BreakfastIncluded.ToString = "Y"
									NewRow1("LunchIncluded") = eachFee.LunchIncluded.ToString = "Y"
									NewRow1("MorningTeaIncluded") = eachFee.MorningTeaIncluded.ToString = "Y"
									NewRow1("NappiesIncluded") = eachFee.NappiesIncluded.ToString = "Y"
									NewRow1("OtherMealsIncluded") = eachFee.OtherMealsIncluded.ToString = "Y"
									NewRow1("AgeGroup") = eachFee.AgeGroup.ToString
									NewRow1("FeeDetailRowId") = eachFee.FeeDetailRowId.ToString
									NewRow1("Period") = eachFee.Period.ToString
									NewRow1("RateMax") = eachFee.RateMax
									NewRow1("RateMin") = eachFee.RateMin
									NewRow1("FeeHeaderRowID") = eachFeeHeader.FeeHeaderRowId.ToString
								Next
							End Using
						End Using

					Next
				End Using
			End Using

		Catch ex As Exception
			' ReturnError is read without a null check here, unlike in ButSync_Click.
			MsgBox(ex.Message & vbCr & CCBInterfaceOutput.ReturnError.ToString)
		End Try
		MsgBox("Synchronise Complete")

	End Sub


End Class
