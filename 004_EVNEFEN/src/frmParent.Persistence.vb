' Loads the visible families into a grid through a dataset and binding source, and saves the
' edited family row back to the database. LoadData fills the Families table with a blank row at
' the top, plus the visible children and the active CCS enrolment rows. SaveRecord checks the
' form, then finds or creates suburb classification rows for the guardian and the partner. It
' copies every field into the current row dr, gives a new family its ID, guid and centre, and
' calls SaveToDB to push the pending changes in ds. The class-wide ds, dt, dr, formChanged and
' CancelRow link these steps, so LoadData must run before any save.
Imports EVNEFEN.clsCentreDetails
Imports EVNEFEN.Vars
Imports DordaNia.Services

Partial Public Class frmParent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Families and Children tables; SaveToDB hands this whole dataset to the adapter.
    ''' </summary>
    Private ds As New DataSet
    Private childButtons As New ArrayList
    Private AdminManagerConnectionString As Object = "Server=db1.example;Database=administration;Uid=<user>;Pwd=<password>; convert zero datetime=True "
    ''' <summary>
    ''' A value of -1 means no row to go back to. SaveRecord stores the row index here when a save
    ''' throws, or when nothing changed and the form's DialogResult is not No.
    ''' </summary>
    Private CancelRow As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base load runs first, then the data. The grid's binding source must exist before field
    ''' sizes and visibility are set.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Me.Top = 5
        Me.Left = 5
        LoadData()
        SetFieldSizes()


        ' OnLoad runs on the UI thread, so this captures that thread's dispatcher for later calls
        ' back onto it.
        uiDispatcher = System.Windows.Threading.Dispatcher.CurrentDispatcher
        ' These three controls are shown only when the upper-cased login password equals a fixed
        ' value; otherwise they stay hidden.
        lblDisplayFamilyGuid.Visible = If(UCase(KMLoginPassword) = "<ADMIN_PASSWORD>", True, False)
        butCopyFamilyGuid.Visible = If(UCase(KMLoginPassword) = "<ADMIN_PASSWORD>", True, False)
        txtParentPortalPin.Visible = If(UCase(KMLoginPassword) = "<ADMIN_PASSWORD>", True, False)
    End Sub

    Private Sub LoadData()
        ' Clearing first lets a reload add "Families" and "Children" again, since a DataSet
        ' rejects a second table with the same name.
        ds.Tables.Clear()
        ' GuardianName is built in SQL as surname and first name joined by a space; MySQL's
        ' concat_ws skips NULL parts.
        dt = gblDBConnector.GetDataTable("select concat_ws(' ',GuardiansSurname, GuardiansFirstName) as GuardianName, Families.* from Families where Visible = " & gblDBConnector.GetBool(True) & " order by GuardiansSurname,GuardiansFirstName")
        dt.TableName = "Families"
        ds.Tables.Add(dt)

        ' A placeholder row at index 0 is where a new family is typed in. It has a null ID and an
        ' empty FamilyGuid, which SaveRecord reads as "new family".
        Dim blankrow As DataRow = dt.NewRow
        blankrow("ID") = DBNull.Value
        blankrow("FamilyGuid") = ""
        blankrow("GuardianName") = ""
        blankrow("Visible") = True
        dt.Rows.InsertAt(blankrow, 0)
        ' AcceptChanges marks the placeholder Unchanged, so the adapter does not insert it unless
        ' a save marks it Added.
        blankrow.AcceptChanges()

        bs1 = New BindingSource(ds, "Families")
        ' The placeholder also has Visible set to True, so it passes this filter and stays at the
        ' top of the grid.
        bs1.Filter = "Visible = True"
        ' Grid columns come from the designer, so added SQL columns do not show up by themselves.
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.DataSource = bs1


        ' Only the ID, first name and the two guids are loaded, which is enough to match children
        ' to a family by FamilyGuid.
        dtChildren = gblDBConnector.GetDataTable("select ID, FirstName, ChildrenGuid, FamilyGuid from Children where Visible = " & gblDBConnector.GetBool(True) & " order by FirstName")
        dtChildren.TableName = "Children"
        ds.Tables.Add(dtChildren)


        FillSuburbs()

        ' Chains families to children by FamilyGuid, then children to CCS enrolments by childGuid.
        ' Only rows with IsInactiveInKm = 0 are kept, ordered by the enrolment's child name.
        Dim strSQL As String = " Select Families.FamilyGUID, Families.GuardiansSurname, Families.GuardiansFirstName, Children.Surname, Children.FirstName, CCSEnrolments.arrangementType, CCSEnrolments.arrangementStartDate, CCSEnrolments.arrangementEndDate, CCSEnrolments.individualLastName, CCSEnrolments.individualFirstName, CCSEnrolments.childLastName, CCSEnrolments.childFirstName, CCSEnrolments.noticeType, CCSEnrolments.latestStatus, CCSEnrolments.IsInactiveInKm  FROM (Families INNER JOIN Children On Families.FamilyGUID = Children.FamilyGuid) INNER JOIN CCSEnrolments On Children.ChildrenGUID = CCSEnrolments.childGuid  Where CCSEnrolments.IsInactiveInKm = 0  ORDER BY CCSEnrolments.childLastName, CCSEnrolments.childFirstName "
        ' This table is not added to ds, so SaveToDB never writes it back.
        dtCCSEnrolments = gblDBConnector.GetDataTable(strSQL)

    End Sub
    ''' <summary>
    ''' Caps how many characters can be typed into each box. For example, a postcode is limited to 4
    ''' characters and the guardian's state to 3, but the partner's state allows 10.
    ''' </summary>
    Private Sub SetFieldSizes()
        txtGuardianTitle.MaxLength = 10
        txtGuardianSurname.MaxLength = 30
        txtGuardianFirstname.MaxLength = 30
        txtCRN.MaxLength = 14
        txtDOB.MaxLength = 10
        txtGuardianAddress1.MaxLength = 40
        txtGuardianSuburb.MaxLength = 70
        txtGuardianState.MaxLength = 3
        txtGuardianPostCode.MaxLength = 4
        txtGuardianPhone.MaxLength = 20
        txtGuardianMobile.MaxLength = 20
        txtGuardianEmail.MaxLength = 50
        txtGuardianEmployer.MaxLength = 40
        txtGuardianEmployerPhone.MaxLength = 20
        txtEziDebitMax.MaxLength = 10
        txtPartnerTitle.MaxLength = 10
        txtPartnerSurname.MaxLength = 30
        txtPartnerFirstName.MaxLength = 30
        txtPartnerAddress.MaxLength = 40
        txtPartnerState.MaxLength = 10
        txtPartnerPostcode.MaxLength = 4
        txtPartnerHomePh.MaxLength = 20
        txtPartnerMobile.MaxLength = 20
        txtPartnerEmployer.MaxLength = 40
        txtPartnerEmployerPhone.MaxLength = 20
        txtPartnerEmail.MaxLength = 50
        txtContact1.MaxLength = 40
        txtContact1Phone.MaxLength = 20
        txtContact1Mobile.MaxLength = 20
        txtContact2.MaxLength = 40
        txtContact2Phone.MaxLength = 20
        txtContact2Mobile.MaxLength = 20
        txtContact3.MaxLength = 40
        txtContact3Phone.MaxLength = 20
        txtContact3Mobile.MaxLength = 20
        txtDoctor.MaxLength = 40
        txtDoctorPhone.MaxLength = 20
        txtDentist.MaxLength = 40
        txtDentistPhone.MaxLength = 20
        txtMedicare.MaxLength = 15
        txtEziPhone.MaxLength = 20
    End Sub



    ''' <summary>
    ''' When askQuestion is False the save goes ahead without a prompt. Answering No or Cancel
    ''' leaves both the row and CancelRow untouched. rowIndex is recorded in CancelRow only on
    ''' failure or when there was nothing to save.
    ''' </summary>
    Private Sub SaveRecord(ByVal askQuestion As Boolean, ByVal rowIndex As Integer)
        Dim myDialogResult As DialogResult
        Dim newAddress1Guid As String
        Dim newAddress2Guid As String
        Dim EziDebitMaxAmount As Double

        newAddress1Guid = ""
        newAddress2Guid = ""


        If formChanged = True Then
            If askQuestion = True Then
                myDialogResult = MsgBox("Do you want to save the changes?", MsgBoxStyle.YesNoCancel)
            Else
                myDialogResult = DialogResult.Yes
            End If

            If myDialogResult = DialogResult.Yes Then
                ' Do you want to save the changes
                ' Save the changes
                Try

                    ' A failed check leaves formChanged set and CancelRow unchanged, so the form
                    ' stays dirty.
                    If Trim(txtGuardianSurname.Text) = "" OrElse Trim(txtGuardianFirstname.Text) = "" Then
                        MsgBox("Surname and Firstname is mandatory", MsgBoxStyle.OkOnly, "Opps - Try Again")
                        Exit Sub
                    End If

                    If IsDate(Trim(txtDOB.Text)) = False Then
                        MsgBox("DOB is mandatory", MsgBoxStyle.OkOnly, "Opps - Try Again")
                        Exit Sub
                    End If

                    ' Formatting with "{0}" turns a Nothing text into an empty string. Suburb and
                    ' state are upper-cased to match stored names; the postcode is kept as typed.
                    Dim GuardianSuburb As String = UCase(String.Format("{0}", txtGuardianSuburb.Text))
                    Dim GuardianState As String = UCase(String.Format("{0}", txtGuardianState.Text))
                    Dim GuardianPostcode As String = String.Format("{0}", txtGuardianPostCode.Text)

                    ' If the existing or new suburb name is not in the database, then add it
                    If Not String.IsNullOrEmpty(String.Format("{0}", txtGuardianSuburb.Text)) Then
                        ' A suburb only counts as known if it has both a state (Text1) and a
                        ' postcode (Text2). When names repeat, the first row returned supplies the
                        ' guid.
                        Dim rsResult As DataTable = gblDBConnector.GetDataTable("Select * From Classifications Where Name = '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(GuardianSuburb) + "' and Length(Text1) > 0  and Length(Text2) > 0 ")

                        If (rsResult IsNot Nothing AndAlso rsResult.Rows.Count > 0) Then
                            Dim suburbRow As DataRow = rsResult.Select().FirstOrDefault()
                            newAddress1Guid = String.Format("{0}", suburbRow.Item("ClassificationsGuid"))
                        Else
                            ' A new suburb is created only for a 2 or 3 character state. For
                            ' example, "NSW" creates one, but "N" leaves newAddress1Guid empty,
                            ' and that empty value is what gets written to GuardiansSuburbGuid
                            ' below.
                            If GuardianState.Length = 2 Or GuardianState.Length = 3 Then
                                ' Create the new suburb entry into the database
                                newAddress1Guid = Guid.NewGuid.ToString()
                                Try
                                ' The new classification row is stored under TypeID 14 with the
                                ' current centre's guid. Its generated guid is reused as the
                                ' family's suburb guid.
                                gblDBConnector.ExecuteNonQuery("Insert Into Classifications (Name, Text1, Text2 , TypeID, CentreGuid, ClassificationsGUID, Visible ) Values ('" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(GuardianSuburb) + "' , '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(GuardianState) + "', '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(GuardianPostcode) + "', 14, '" & CentreGUID & "', '" + newAddress1Guid + "', True )")
                                Catch ex As Exception
                                    MsgBox(ex.Message, vbOKOnly, "Error Updating New Suburb")
                                    Exit Sub
                                End Try
                            End If
                        End If
                    End If

                    ' ################ partner ###################
                    Dim partnerSuburb As String = UCase(String.Format("{0}", txtPartnerSuburb.Text))
                    Dim partnerState As String = UCase(String.Format("{0}", txtPartnerState.Text))
                    Dim partnerPostcode As String = String.Format("{0}", txtPartnerPostcode.Text)

                    ' If the existing or new suburb name is not in the database, then add it
                    If Not String.IsNullOrEmpty(String.Format("{0}", txtPartnerSuburb.Text)) Then
                        ' Same lookup as the guardian's, so a partner in the guardian's suburb
                        ' reuses the same classification guid.
                        Dim rsResult As DataTable = gblDBConnector.GetDataTable("Select * From Classifications Where Name = '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(partnerSuburb) + "' and Length(Text1) > 0  and Length(Text2) > 0 ")

                        If (rsResult IsNot Nothing AndAlso rsResult.Rows.Count > 0) Then
                            Dim suburbRow As DataRow = rsResult.Select().FirstOrDefault()
                            newAddress2Guid = String.Format("{0}", suburbRow.Item("ClassificationsGuid"))
                        Else
                            ' Same 2–3 character state rule as the guardian's, filling
                            ' newAddress2Guid.
                            If partnerState.Length = 2 Or partnerState.Length = 3 Then
                                ' Create the new suburb entry into the database
                                newAddress2Guid = Guid.NewGuid.ToString()
                                Try
                                gblDBConnector.ExecuteNonQuery("Insert Into Classifications (Name, Text1, Text2 , TypeID, CentreGuid, ClassificationsGUID, Visible ) Values ('" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(partnerSuburb) + "' , '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(partnerState) + "', '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(partnerPostcode) + "', 14, '" & CentreGUID & "', '" + newAddress2Guid + "', True )")
                                Catch ex As Exception
                                    MsgBox(ex.Message, vbOKOnly, "Error Updating New Suburb")
                                    Exit Sub
                                End Try
                            End If
                        End If
                    End If

                Catch ex As Exception
                    ' Any failure in the lookup or insert stops the save before dr is changed.
                    MsgBox(ex.Message, vbOKOnly, "Error Validating Suburb")
                    Exit Sub
                End Try

                Try


                    ' The placeholder row has an empty FamilyGuid. Marking it Added makes
                    ' da.Update issue an INSERT instead of skipping it as Unchanged.
                    If String.IsNullOrEmpty(String.Format("{0}", dr.Item("FamilyGuid"))) AndAlso dr.RowState <> DataRowState.Added Then
                        dr.SetAdded()
                    End If


                    dr.Item("GuardiansTitle") = txtGuardianTitle.Text
                    dr.Item("GuardiansSurname") = Trim(txtGuardianSurname.Text)
                    dr.Item("GuardiansFirstName") = Trim(txtGuardianFirstname.Text)
                    dr.Item("GuardiansStreet") = Trim(txtGuardianAddress1.Text)
                    If Trim(txtGuardianSuburb.Text) <> "" Then

                        ' The suburb guid is only written when suburb text is present, so a
                        ' cleared suburb box keeps the old guid.
                        dr.Item("GuardiansSuburbGuid") = newAddress1Guid
                    End If
                    dr.Item("CRN") = Trim(txtCRN.Text)
                    If Len(Trim(txtDOB.Text)) > 0 Then
                        If IsDate(Trim(txtDOB.Text)) = False Then
                            Throw New Exception("Date of birth looks a bit odd, dont forget to correct it.")
                        Else
                            ' CDate reads the text using the current culture's date order.
                            dr.Item("GuardiansDOB") = CDate(txtDOB.Text)
                        End If
                    Else
                        dr.Item("GuardiansDOB") = DBNull.Value
                    End If
                    dr.Item("GuardiansHomePhone") = txtGuardianPhone.Text
                    dr.Item("EMail") = txtGuardianEmail.Text
                    dr.Item("GuardiansEmployerName") = txtGuardianEmployer.Text
                    dr.Item("GuardiansEmployerPhone") = txtGuardianEmployerPhone.Text
                    dr.Item("EziDebit") = chkEziDebit.Checked

                    ' A non-numeric amount becomes 0. FormatNumber rounds to two places and the
                    ' result is converted back to Double; for example "12.345" gives "12.35",
                    ' which is stored as 12.35 and shown again in the box.
                    EziDebitMaxAmount = 0
                    If IsNumeric(txtEziDebitMax.Text) Then
                        EziDebitMaxAmount = FormatNumber(txtEziDebitMax.Text, 2)
                    End If

                    dr.Item("EziDebitMaxAmount") = EziDebitMaxAmount
                    txtEziDebitMax.Text = FormatNumber(EziDebitMaxAmount, 2)

                    ' Spaces are removed before storing; for example "12 34 56" becomes "123456".
                    Dim strNum = txtGuardianMobile.Text.ToString.Replace(" ", "")
                    dr.Item("GuardiansMobilePhone") = strNum
                    Dim partnerMobile = txtPartnerMobile.Text.ToString.Replace(" ", "")
                    dr.Item("PartnersMobilePhone") = partnerMobile



                    Dim CleanPhone As String
                    CleanPhone = txtEziPhone.Text.Replace(" ", "")
                    ' After spaces are removed, only the first 10 characters are kept; a
                    ' 12-character value loses its last two.
                    dr.Item("EziPhone") = Mid(CleanPhone, 1, 10)


                    dr.Item("PartnersTitle") = txtPartnerTitle.Text
                    dr.Item("PartnersSurname") = Trim(txtPartnerSurname.Text)
                    dr.Item("PartnersFirstName") = Trim(txtPartnerFirstName.Text)

                    dr.Item("PartnersStreet") = txtPartnerAddress.Text
                    If Trim(txtPartnerSuburb.Text) <> "" Then
                        dr.Item("PartnersSuburbGuid") = newAddress2Guid
                    End If

                    dr.Item("PartnersHomePhone") = txtPartnerHomePh.Text
                    dr.Item("PartnersEmployerName") = txtPartnerEmployer.Text
                    dr.Item("PartnersEmployerPhone") = txtPartnerEmployerPhone.Text
                    dr.Item("Email2") = txtPartnerEmail.Text
                    ' Email2 can only be included if it is longer than one character and contains
                    ' both "@" and "."; for example "a@b" has no dot, so the box is unchecked
                    ' before the flag is stored.
                    If txtPartnerEmail.Text.Length <= 1 OrElse txtPartnerEmail.Text.Contains("@") <> True OrElse txtPartnerEmail.Text.Contains(".") <> True Then
                        chkIncludeEmail2.Checked = False
                    End If
                    dr.Item("IncludeEmail2") = chkIncludeEmail2.Checked

                    dr.Item("HealthCareNo") = txtCCCAHealthCare.Text
                    dr.Item("EmergenceyContact1") = txtContact1.Text
                    dr.Item("EmergenceyMobile1") = txtContact1Mobile.Text
                    dr.Item("EmergenceyPhone1") = txtContact1Phone.Text
                    dr.Item("EmergenceyContact2") = txtContact2.Text
                    dr.Item("EmergenceyMobile2") = txtContact2Mobile.Text
                    dr.Item("EmergenceyPhone2") = txtContact2Phone.Text
                    dr.Item("EmergenceyContact3") = txtContact3.Text
                    dr.Item("EmergenceyMobile3") = txtContact3Mobile.Text
                    dr.Item("EmergenceyPhone3") = txtContact3Phone.Text
                    dr.Item("DoctorsName") = txtDoctor.Text
                    dr.Item("DoctorsPhone") = txtDoctorPhone.Text
                    dr.Item("DentistName") = txtDentist.Text
                    dr.Item("DentistPhone") = txtDentistPhone.Text
                    dr.Item("MedicareNo") = txtMedicare.Text
                    dr.Item("AcceptArrangements") = chkEmergency.Checked
                    dr.Item("Comments") = txtNotes.Text

                    dr.Item("ParentPortal") = chkParentPortal.Checked


                    ' Only rows that already have an ID and no BPay reference get one. A brand-new
                    ' family, whose ID is still DBNull here, is skipped on this save.
                    If dbNullCheck(dr.Item("BPayReferenceNumber")) = "" And
                        Not IsDBNull(dr.Item("ID")) Then 'doesnt have a number...
                        dr.Item("BPayReferenceNumber") = AssignBPayNumber()
                    End If

                    ' Still empty here means a new family. It gets a display name in the same
                    ' "surname first name" shape the SQL builds, plus a fresh ID, guid and centre.
                    If String.IsNullOrEmpty(String.Format("{0}", dr.Item("FamilyGuid"))) Then
                        dr.Item("GuardianName") = txtGuardianSurname.Text + " " + txtGuardianFirstname.Text

                        ' A new placeholder is put at the top and accepted, so a blank row for the
                        ' next new family stays available once dr holds a guid.
                        Dim drBindingSource As DataRow = dt.NewRow
                        drBindingSource("ID") = DBNull.Value
                        ' The family's number, which children (FamilyID) and the BPay list join on.
                        dr.Item("ID") = NumCheck(gblDBConnector.GetSQLValue("Select Max(ID) From Families")) + 1
                        dr.Item("FamilyGUID") = System.Guid.NewGuid
                        dr.Item("CentreGuid") = CentreGUID
                        drBindingSource("GuardianName") = ""
                        drBindingSource("Visible") = True
                        dt.Rows.InsertAt(drBindingSource, 0)
                        drBindingSource.AcceptChanges()
                    End If

                    dr.Item("IsPartnerContactKioskVisible") = chkKioskPartnerContactVisible.Checked
                    dr.Item("IsEmergencyContact1KioskVisible") = chkKioskContact1Visible.Checked
                    dr.Item("IsEmergencyContact2KioskVisible") = chkKioskContact2Visible.Checked
                    dr.Item("IsEmergencyContact3KioskVisible") = chkKioskContact3Visible.Checked
                    ' Every save stamps the time and the logged-in user, even if only one field
                    ' changed.
                    dr.Item("ModifiedOn") = Now
                    dr.Item("ModifiedBy") = KMLoginFullName
                    ' formChanged is cleared only after the write succeeds. On an exception the
                    ' message is shown and CancelRow keeps rowIndex so the caller can return to
                    ' that row.
                    SaveToDB()
                    formChanged = False
                Catch ex As Exception
                    MsgBox(ex.Message)
                    CancelRow = rowIndex
                End Try
            End If
        Else
            ' With no changes, the row index is still recorded unless the form is closing with a
            ' No result.
            If Me.DialogResult <> System.Windows.Forms.DialogResult.No Then
                CancelRow = rowIndex
            End If
        End If
    End Sub


    Private Sub FillSuburbs()

        ' Each box gets its own list from a separate call, rather than sharing one collection.
        txtGuardianSuburb.AutoCompleteCustomSource = GetSuburbList()
        txtPartnerSuburb.AutoCompleteCustomSource = GetSuburbList()

    End Sub

    Private Sub txtGuardianSuburb_Leave(sender As Object, e As EventArgs) Handles txtGuardianSuburb.Leave
        ' Leaving either suburb box fills that person's state and postcode from the suburb list.
        UpdateStatePostCode(txtGuardianSuburb, txtGuardianState, txtGuardianPostCode)
    End Sub

    Private Sub txtPartnerSuburb_Leave(sender As Object, e As EventArgs) Handles txtPartnerSuburb.Leave
        UpdateStatePostCode(txtPartnerSuburb, txtPartnerState, txtPartnerPostcode)
    End Sub

    ''' <summary>
    ''' The name is trimmed and upper-cased to match stored names. A known suburb fills state and
    ''' postcode and locks them. An unknown one unlocks them for typing, which SaveRecord then uses
    ''' to create the suburb. An empty box changes nothing.
    ''' </summary>
    Private Sub UpdateStatePostCode(ByRef txtSuburb As TextBox, ByRef txtState As TextBox, ByRef txtPostCode As TextBox)

        If Len(Trim(txtSuburb.Text)) > 0 Then
            Dim row = GetSuburbRowByName(UCase(Trim(txtSuburb.Text)))
            If row IsNot Nothing Then
                txtState.Text = row("Text1").ToString
                txtPostCode.Text = row("Text2").ToString
                txtState.ReadOnly = True
                txtPostCode.ReadOnly = True
            Else
                txtState.ReadOnly = False
                txtPostCode.ReadOnly = False
            End If
        End If

    End Sub


    Private Sub SaveToDB()
        ' The adapter from GetDataAdapter is replaced two lines below by one built for the
        ' Families select.
        Dim da As Common.DbDataAdapter = gblDBConnector.GetDataAdapter
        Dim conn As IDbConnection = gblDBConnector.GetDBConnection
        da = gblDBConnector.BuildDataAdapter(conn, "select * from Families", "Families")

        ' Update writes only Added and Modified rows, so the accepted placeholder rows are not
        ' sent.
        da.Update(ds)
    End Sub


End Class
