' Lists enrolments that parents submitted online and lets staff import one into the Families and
' Children tables, move it into the waiting-list tables, or mark it removed. LoadData loads the
' enrolments from clsAdminManager into a copied table behind the grid. Selecting a grid row stores
' it in drSelectedEnrolment, and SelectRow copies its fields into the text boxes. The import and
' waiting-list handlers read those boxes, plus some columns taken straight from the stored row.
' They reuse a family or child already on file with the same CRN, or insert new rows, then set the
' enrolment's EnrolmentStatus and call LoadData again. Every status update is keyed on the hidden
' txtEnrolmentDetailsGuid, so each button acts on whichever enrolment SelectRow last displayed.
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports System.Windows.Threading

Public Class frmOnlineEnrolments
    ''' <summary>
    ''' Shared by every instance of the form; with NullValueHandling.Ignore, properties whose value
    ''' is null are left out when serializing and are skipped when deserializing.
    ''' </summary>
    Public Shared ReadOnly DefaultSerializer As New JsonSerializer() With {.NullValueHandling = NullValueHandling.Ignore}
    Private Sub frmOnlineEnrolments_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' MyBase.OnLoad runs first so the Load event is raised before the form is positioned and the
    ''' grid is filled.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Me.Top = 5
        Me.Left = 5
        ' The grid is bound here, before the guid box is hidden and before any button can be used.
        LoadData()
        uiDispatcher = Dispatcher.CurrentDispatcher
        ' The box stays on the form, hidden, because its text is the Enrolment_DetailsGuid that
        ' the approve, remove and waiting-list updates use as their key.
        txtEnrolmentDetailsGuid.Visible = False

    End Sub
    ''' <summary>
    ''' Holds only the "Enrolments" copy; LoadData empties it and fills it again on every reload.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' The table returned by clsAdminManager; the grid is bound to a copy of it, never to this
    ''' table itself.
    ''' </summary>
    Dim dtEnrol As DataTable
    Dim dtChildren As DataTable
    ''' <summary>
    ''' Set on every selection change, and Nothing when no row is selected; the import and
    ''' waiting-list handlers refuse to run while it is Nothing, and they read columns from it that
    ''' have no text box.
    ''' </summary>
    Dim drSelectedEnrolment As DataRow
    ''' <summary>
    ''' Recreated by each LoadData, so any position it had before the reload is not carried over.
    ''' </summary>
    Private bs1 As BindingSource
    Private childButtons As New ArrayList
    Private dtCCSEnrolments As DataTable
    Private uiDispatcher As Dispatcher
    Private SelectedEnrolmentGuid As String = ""

    ''' <summary>
    ''' Rebuilds the grid's data from the database; it is called on form load and again after each
    ''' status change, so the grid always shows what was re-read rather than local edits.
    ''' </summary>
    Private Sub LoadData()

        ' getting out local copy of enrolments so we can edit it as a copy
        Dim OnlineEnksKey As String = clsCentreDetails.OnlineEnrolmentsDitigalKey
        If OnlineEnksKey.Length <> 0 Then

        End If

        ' Required before the add below: a DataSet cannot hold two tables named "Enrolments", so a
        ' second LoadData without this would throw a DuplicateNameException.
        ds.Tables.Clear()
        dtEnrol = clsAdminManager.GetParentPortEnrolments()
        dtEnrol.TableName = "Enrolments"
        ' Copy duplicates both the schema and the rows, so changes made through the grid touch
        ' only this copy and never dtEnrol.
        Dim dtEnrolClone As DataTable = dtEnrol.Copy()
        ds.Tables.Add(dtEnrolClone)
        bs1 = New BindingSource(ds, "Enrolments")

        ' Only the columns defined on the grid are shown; with True the grid would add a column
        ' for every field of the enrolment table.
        DataGridView1.AutoGenerateColumns = False ' important
        DataGridView1.DataSource = bs1
    End Sub
    ''' <summary>
    ''' Keeps drSelectedEnrolment and the detail boxes in step with the grid; when the selection is
    ''' emptied, dr stays Nothing and everything is cleared.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        Dim dr As DataRow = Nothing
        If DataGridView1.SelectedRows.Count > 0 Then
            ' DataBoundItem is a DataRowView over the copied table in ds, so the row stored here
            ' belongs to that copy.
            dr = DirectCast(DataGridView1.SelectedRows(0).DataBoundItem, DataRowView).Row
        End If
        drSelectedEnrolment = dr
        SelectRow(dr)
    End Sub
    ''' <summary>
    ''' Fills the detail boxes from one enrolment row, or clears them all when dr is Nothing; the
    ''' handlers below read these boxes, not the row, for most fields they save.
    ''' </summary>
    Private Sub SelectRow(dr As DataRow)
        ' Enabled in both branches, so the guardian CRN and DOB can always be typed in when the
        ' enrolment lacks them.
        txtCRN.Enabled = True
        txtDOB.Enabled = True
        If Not dr Is Nothing Then
            ' For example, a row whose status is "On Waiting List" turns the waiting-list button
            ' green and titles the group "Child On Waiting List"; any other status resets both.
            If dr("EnrolmentStatus").ToString() = "On Waiting List" Then
                butSendToWaitingList.BackColor = Color.LightGreen
                gbChildDetails.Text = "Child " & dr("EnrolmentStatus").ToString()
            Else
                ' Copies the remove button's colour back to the waiting-list button, undoing the
                ' green left by an earlier waiting-list row.
                butSendToWaitingList.BackColor = butRemoveEnrolment.BackColor
                gbChildDetails.Text = "Child "
            End If
            txtChildSurname.Text = dr("Child1Surname").ToString()
            txtChildFirstname.Text = dr("Child1Firstname").ToString()
            txtChildCrn.Text = dr("Child1CRN").ToString()
            ' The escaped slashes are literal, so the date always shows as, e.g., "05/03/2019" for
            ' 5 March 2019, whatever the culture's date separator is.
            txtChildDOB.Text = CDate(dr("Child1DOB")).ToString("dd\/MM\/yyyy")
            txtDaysRequired.Text = dr("DaysRequired").ToString()
            ' Both buttons are set from their own test, so a gender other than "Male" or "Female"
            ' leaves neither checked.
            rdoFemale.Checked = If(dr("Child1Gender").ToString() = "Female", True, False)
            rdoMale.Checked = If(dr("Child1Gender").ToString() = "Male", True, False)
            chkObservations.Checked = BoolCheck(dr("Child1ConsentPhotoForReporting"))
            chkSocialMedia.Checked = BoolCheck(dr("Child1ConsentPhotoForSocialMedia"))
            chkCourtOrderInPlace.Checked = BoolCheck(dr("Child1WithCourtOrder"))

            txtGuardianSurname.Text = dr("GuardiansSurname").ToString()
            txtGuardianFirstname.Text = dr("GuardiansFirstName").ToString()
            ' Trimmed because the import looks up families by an exact CRN match, which would fail
            ' on leading or trailing spaces.
            txtCRN.Text = dr("GuardiansCRN").ToString().Trim()

            txtDOB.Text = DateCheck(dr("GuardiansDOB")).ToString("dd/MM/yyyy")
            txtGuardianAddress1.Text = dr("GuardiansStreet").ToString()
            ' Clearing first means each box gets a real change of text, and so raises TextChanged,
            ' even when the new row has the same value as the previous one.
            txtGuardianPostCode.Clear()
            txtGuardianState.Clear()
            txtGuardianSuburb.Clear()
            txtGuardianPostCode.Text = dr("GuardiansPostcode").ToString()
            txtGuardianState.Text = dr("GuardiansState").ToString()
            txtGuardianSuburb.Text = dr("GuardiansSuburb").ToString()
            txtGuardianPh2.Text = dr("GuardiansMobilePhone").ToString()
            txtGuardianPh1.Text = dr("GuardiansHomePhone").ToString()
            txtGuardianEmail.Text = dr("GuardiansEMailAddress").ToString()

            ' First name and surname are joined with one space, so an empty contact shows as a
            ' single space, which the import later saves as that contact's name.
            txtContact1.Text = (dr("Contact1Firstname").ToString() + " " + dr("Contact1Surname").ToString())
            txtContact1Phone.Text = (dr("Contact1Phone1").ToString())
            txtContact1Mobile.Text = (dr("Contact1Phone2").ToString())

            txtContact2.Text = (dr("Contact2Firstname").ToString() + " " + dr("Contact2Surname").ToString())
            txtContact2Phone.Text = (dr("Contact2Phone1").ToString())
            txtContact2Mobile.Text = (dr("Contact2Phone2").ToString())

            txtContact3.Text = (dr("Contact3Firstname").ToString() + " " + dr("Contact3Surname").ToString())
            txtContact3Phone.Text = (dr("Contact3Phone1").ToString())
            txtContact3Mobile.Text = (dr("Contact3Phone2").ToString())

            ' The key every status update uses; it is cleared with the rest when nothing is
            ' selected.
            txtEnrolmentDetailsGuid.Text = (dr("Enrolment_DetailsGuid").ToString())

            txtMedications.Text = dr("Child1MedicationComment").ToString()
            txtAllergies.Text = dr("Child1AllergiesComment").ToString()

        Else
            ' With no selection every field is emptied, so no value from a previous enrolment can
            ' be saved by mistake.
            txtChildSurname.Clear()
            txtChildFirstname.Clear()
            txtChildCrn.Clear()
            txtChildDOB.Clear()
            txtDaysRequired.Clear()
            rdoFemale.Checked = False
            rdoMale.Checked = False

            chkObservations.Checked = False
            chkSocialMedia.Checked = False
            chkCourtOrderInPlace.Checked = False

            txtGuardianSurname.Clear()
            txtGuardianFirstname.Clear()
            txtCRN.Clear()
            txtDOB.Clear()
            txtGuardianAddress1.Clear()
            txtGuardianPostCode.Clear()
            txtGuardianState.Clear()
            txtGuardianSuburb.Clear()
            txtGuardianPh2.Clear()
            txtGuardianPh1.Clear()
            txtGuardianEmail.Clear()
            txtContact1.Clear()
            txtContact1Phone.Clear()
            txtContact1Mobile.Clear()
            txtContact2.Clear()
            txtContact2Phone.Clear()
            txtContact2Mobile.Clear()
            txtContact3.Clear()
            txtContact3Phone.Clear()
            txtContact3Mobile.Clear()
            txtEnrolmentDetailsGuid.Clear()
            txtMedications.Clear()
            txtAllergies.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The form closes itself whenever its Leave event fires, so it does not stay open once focus
    ''' moves elsewhere.
    ''' </summary>
    Private Sub frmParent_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        Close()
    End Sub

    ''' <summary>
    ''' Imports the selected enrolment in four steps: find or create the family, find or create the
    ''' child, mark the enrolment Approved with both guids, then reload. Any Cancel or error along
    ''' the way returns before the status update, so the enrolment stays unapproved.
    ''' </summary>
    Private Sub butImport_Click(sender As Object, e As EventArgs) Handles butImport.Click
        If IsNothing(drSelectedEnrolment) Then
            MsgBox("No Record Selected", , "Error")
            Return

        End If
        ' A DateCheck result of Date.MinValue counts as a missing date; both the guardian's and
        ' the child's dates must pass before anything is written.
        If (DateCheck(txtDOB.Text) = Date.MinValue Or (DateCheck(txtChildDOB.Text) = Date.MinValue)) Then
            MsgBox("Date of Birth is Mandatory", , "Date of Birth")
            Return

        End If
        ' Both CRNs are required because they are the only keys used to find an existing family
        ' and child.
        If String.IsNullOrEmpty(txtCRN.Text) Or String.IsNullOrEmpty(txtChildCrn.Text) Then
            MsgBox("CRN is Missing - Manual Entry Required . ", , "No CRN")
            Return

        End If

        ' The whole Families table is read and then filtered in memory, so the match below covers
        ' hidden families as well as visible ones.
        Dim drFead As DataTable = Vars.gblDBConnector.GetDataTable("Select * From Families")
        ' Single quotes are doubled for the DataTable filter syntax, so a CRN typed as O'Brien
        ' becomes the filter CRN = 'O''Brien'. Only the first match is used.
        Dim drFoundAr As DataRow() = drFead.Select("CRN = '" & txtCRN.Text.Replace("'", "''") & "'")
        Dim FamilyGUID As String = ""
        ' The family's number, which the child's FamilyID joins on.
        Dim FamilyID As Long

        Dim ChildGUID As String = ""
        If drFoundAr.Length > 0 Then
            'we have found a matching family
            FamilyGUID = drFoundAr(0)("FamilyGuid").ToString()
            ' An existing family's ID is reused so the child row inserted later joins to it.
            FamilyID = NumCheck(drFoundAr(0)("ID"))
            Dim FOundFamilyMessage As String = drFoundAr(0)("GuardiansFirstname").ToString() & "  " & drFoundAr(0)("GuardiansSurname").ToString()
            ' A matching family whose Visible is False is made visible again, and this is written
            ' before the OK/Cancel prompt, so it stays restored even if the user cancels.
            If drFoundAr(0)("Visible") = False Then
                FOundFamilyMessage = FOundFamilyMessage & vbCrLf & "Family Returned From Recycle Bin"
                Vars.gblDBConnector.ExecuteNonQuery(String.Format("Update Families Set Visible = 1 Where FamilyGuid = '{0}' ", FamilyGUID))

            End If
            FOundFamilyMessage = FOundFamilyMessage & vbCrLf & "Family details can be manualy updated from this enrolment."
            ' Cancel stops the import. The existing family's details are
            ' left as they are and only its guid is used.
            Dim responce As DialogResult = MessageBox.Show(Me, FOundFamilyMessage, "Family Already on File", MessageBoxButtons.OKCancel)
            If responce = DialogResult.Cancel Then
                Return
            End If
        Else
            'save family first
            'store the connetion
            Using connection As New MySqlConnection(gblConnectionString)
                ' Each new family is written on its own connection, which the Using block closes
                ' when it ends or when a Return inside it exits.
                connection.Open()
                Dim command As New MySqlCommand()
                command.Connection = connection
                Dim InsSql As String

                FamilyGUID = Guid.NewGuid().ToString()
                ' The next ID is one above the current maximum, e.g. a highest ID of 41 gives 42.
                FamilyID = NumCheck(Vars.gblDBConnector.GetSQLValue("Select Max(ID) From Families")) + 1
                ' The statement text carries the placeholder "@FamilyID" (passed to MakeSql
                ' below), and this parameter supplies its value when the command runs.
                command.Parameters.AddWithValue("@FamilyID", FamilyID)


                ' MakeSql is called once per column with this template, the column name and that
                ' column's SQL literal; the first call passes an extra True.
                InsSql = "insert into Families ({0}) values({1})"
                MakeSql(InsSql, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, True)
                MakeSql(InsSql, "ModifiedBy", "'" & MySqlHelper.EscapeString(clsCentreDetails.KMLoginFullName) & "'", False)
                MakeSql(InsSql, "CentreGuid", "'" & clsCentreDetails.CentreGUID & "'", False)
                ' New families are written as visible.
                MakeSql(InsSql, "Visible", True, False)
                MakeSql(InsSql, "FamilyGuid", "'" & FamilyGUID.ToString & "'", False)
                MakeSql(InsSql, "ID", "@FamilyID", False)
                MakeSql(InsSql, "GuardiansSurname", "'" & MySqlHelper.EscapeString(txtGuardianSurname.Text) & "'", False)
                MakeSql(InsSql, "GuardiansFirstName", "'" & MySqlHelper.EscapeString(txtGuardianFirstname.Text) & "'", False)
                MakeSql(InsSql, "CRN", "'" & MySqlHelper.EscapeString(txtCRN.Text) & "'", False)
                MakeSql(InsSql, "GuardiansDOB", SqlDate(DateCheck(txtDOB.Text)), False)
                MakeSql(InsSql, "GuardiansStreet", "'" & MySqlHelper.EscapeString(txtGuardianAddress1.Text) & "'", False)
                ' Suburb and state are upper-cased, so they are looked up and stored in capitals
                ' whatever case was typed.
                Dim SuburbsName As String = UCase(String.Format("{0}", txtGuardianSuburb.Text))
                Dim SuburbState As String = UCase(String.Format("{0}", txtGuardianState.Text))
                Dim surbsPostCode As String = String.Format("{0}", txtGuardianPostCode.Text)
                Dim SuburbGUID As String = ""
                'If we have a Suburb

                If Not String.IsNullOrEmpty(String.Format("{0}", txtGuardianSuburb.Text)) Then
                    ' Only classifications with both Text1 and Text2 non-empty count as known
                    ' suburbs; Text1 holds the state and Text2 the postcode, as
                    ' UpdateStatePostCode reads them.
                    Dim ClassificationDT As DataTable = Vars.gblDBConnector.GetDataTable("Select * From Classifications Where Name = '" & MySqlHelper.EscapeString(SuburbsName) & "' and Length(Text1) > 0  and Length(Text2) > 0 ")
                    'If we have found the suburb is a Classification DataRow
                    If Not ClassificationDT Is Nothing AndAlso ClassificationDT.Rows.Count > 0 Then
                        ' When several classifications share the name, the first returned is used.
                        Dim ClassificationDR As DataRow = ClassificationDT.Select().FirstOrDefault()
                        SuburbGUID = String.Format("{0}", ClassificationDR("ClassificationsGuid"))
                        'Else if the state is correct pop the new Suburb, PostCode, State into classifications 
                    ElseIf SuburbState.Length = 2 Or SuburbState.Length = 3 Then
                        SuburbGUID = Guid.NewGuid.ToString
                        Try
                            Vars.gblDBConnector.ExecuteNonQuery("Insert Into Classifications (Name, Text1, Text2 , TypeID, CentreGuid, ClassificationsGUID, Visible ) Values ('" & MySqlHelper.EscapeString(SuburbsName) & "' , '" & MySqlHelper.EscapeString(SuburbState) & "', '" & MySqlHelper.EscapeString(surbsPostCode) & "', 14, '" & clsCentreDetails.CentreGUID & "', '" & SuburbGUID & "', True )")
                        Catch ex As Exception
                            MsgBox(ex.Message, , "Error Updating New Suburb")
                            ' Returning here leaves the family unsaved and the enrolment
                            ' unchanged.
                            Return
                        End Try

                    End If

                End If
                'SuburbState, PostCode and Suburb GUI should be available now
                MakeSql(InsSql, "GuardiansSuburbGuid", "'" & SuburbGUID & "'", False)
                MakeSql(InsSql, "GuardiansHomePhone", "'" & MySqlHelper.EscapeString(txtGuardianPh1.Text) & "'", False)
                MakeSql(InsSql, "GuardiansMobilePhone", "'" & MySqlHelper.EscapeString(txtGuardianPh2.Text) & "'", False)
                MakeSql(InsSql, "Email", "'" & MySqlHelper.EscapeString(txtGuardianEmail.Text) & "'", False)
                ' SelectRow shows no employer, partner or doctor fields, so these values come
                ' straight from the stored enrolment row and cannot be edited on screen.
                MakeSql(InsSql, "GuardiansEmployerName", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("GuardiansEmployerName").ToString()) & "'", False)
                MakeSql(InsSql, "GuardiansEmployerPhone", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("GuardiansEmployerPhone").ToString()) & "'", False)

                MakeSql(InsSql, "PartnersSurname", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("PartnersSurname").ToString()) & "'", False)
                MakeSql(InsSql, "PartnersFirstname", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("PartnersFirstname").ToString()) & "'", False)
                MakeSql(InsSql, "PartnersStreet", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("PartnersStreet").ToString()) & "'", False)
                MakeSql(InsSql, "PartnersHomePhone", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("PartnersHomePhone").ToString()) & "'", False)
                MakeSql(InsSql, "PartnersMobilePhone", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("PartnersMobilePhone").ToString()) & "'", False)
                MakeSql(InsSql, "Email2", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("PartnersEmailAddress").ToString()) & "'", False)
                MakeSql(InsSql, "PartnersEmployerName", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("PartnersEmployerName").ToString()) & "'", False)
                MakeSql(InsSql, "PartnersEmployerPhone", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("PartnersEmployerPhone").ToString()) & "'", False)
                ' The partner suburb, state and postcode also come from the stored row and are
                ' upper-cased the same way as the guardian's.
                Dim PartnersSuburbsName As String = dbNullCheck(drSelectedEnrolment("PartnersSuburb")).ToUpper()
                Dim PartnersSuburbState As String = dbNullCheck(drSelectedEnrolment("PartnersState")).ToUpper()
                Dim PartnersSurbsPostCode As String = dbNullCheck(drSelectedEnrolment("PartnersPostcode")).ToUpper()
                Dim PartnersSuburbGUID As String = ""
                'If we have a Suburb
                If Not String.IsNullOrEmpty(String.Format("{0}", PartnersSuburbsName)) Then
                    ' Applies the same rule as the guardian suburb: reuse a known classification,
                    ' otherwise add one only when the state has 2 or 3 characters.
                    Dim ClassificationDT As DataTable = Vars.gblDBConnector.GetDataTable("Select * From Classifications Where Name = '" & MySqlHelper.EscapeString(PartnersSuburbsName) & "' and Length(Text1) > 0  and Length(Text2) > 0 ")
                    'If we have found the suburb is a Classification DataRow
                    If Not ClassificationDT Is Nothing AndAlso ClassificationDT.Rows.Count > 0 Then
                        Dim ClassificationDR As DataRow = ClassificationDT.Select().FirstOrDefault()
                        PartnersSuburbGUID = String.Format("{0}", ClassificationDR("ClassificationsGuid"))
                        'Else if the state is correct pop the new Suburb, PostCode, State into classifications 
                    ElseIf PartnersSuburbState.Length = 2 Or PartnersSuburbState.Length = 3 Then
                        PartnersSuburbGUID = Guid.NewGuid.ToString
                        Try
                            Vars.gblDBConnector.ExecuteNonQuery("Insert Into Classifications (Name, Text1, Text2 , TypeID, CentreGuid, ClassificationsGUID, Visible ) Values ('" & MySqlHelper.EscapeString(PartnersSuburbsName) & "' , '" & MySqlHelper.EscapeString(PartnersSuburbState) & "', '" & MySqlHelper.EscapeString(PartnersSurbsPostCode) & "', 14, '" & clsCentreDetails.CentreGUID & "', '" & PartnersSuburbGUID & "', True )")
                        Catch ex As Exception
                            MsgBox(ex.Message, , "Error Updating New Suburb")
                            Return
                        End Try

                    End If

                End If

                ' Written as an empty string when the partner's suburb was blank, or was unknown
                ' with a state not 2 or 3 characters long.
                MakeSql(InsSql, "PartnersSuburbGuid", "'" & PartnersSuburbGUID & "'", False)

                ' Each contact's name is the combined "first surname" text built in SelectRow.
                MakeSql(InsSql, "EmergenceyContact1", "'" & MySqlHelper.EscapeString(txtContact1.Text) & "'", False)
                MakeSql(InsSql, "EmergenceyMobile1", "'" & MySqlHelper.EscapeString(txtContact1Mobile.Text) & "'", False)
                MakeSql(InsSql, "EmergenceyPhone1", "'" & MySqlHelper.EscapeString(txtContact1Phone.Text) & "'", False)

                MakeSql(InsSql, "EmergenceyContact2", "'" & MySqlHelper.EscapeString(txtContact2.Text) & "'", False)
                MakeSql(InsSql, "EmergenceyMobile2", "'" & MySqlHelper.EscapeString(txtContact2Mobile.Text) & "'", False)
                MakeSql(InsSql, "EmergenceyPhone2", "'" & MySqlHelper.EscapeString(txtContact2Phone.Text) & "'", False)

                MakeSql(InsSql, "EmergenceyContact3", "'" & MySqlHelper.EscapeString(txtContact3.Text) & "'", False)
                MakeSql(InsSql, "EmergenceyMobile3", "'" & MySqlHelper.EscapeString(txtContact3Mobile.Text) & "'", False)
                MakeSql(InsSql, "EmergenceyPhone3", "'" & MySqlHelper.EscapeString(txtContact3Phone.Text) & "'", False)

                MakeSql(InsSql, "DoctorsName", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("Child1DoctorsName").ToString()) & "'", False)
                MakeSql(InsSql, "DoctorsPhone", "'" & MySqlHelper.EscapeString(drSelectedEnrolment("Child1DoctorsPhone").ToString()) & "'", False)

                ' The statement MakeSql assembled goes through CleanSql before it is set on the
                ' command.
                CleanSql(InsSql)
                Try
                    command.CommandText = InsSql
                    ' If this fails the handler returns, so no child is added and the enrolment is
                    ' not approved.
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    MsgBox("Family Details Updated", , "Update Completed")
                Catch myerror As Exception
                    MsgBox("Family Table Not Updated" & vbCrLf & myerror.Message, , "Error Rec-51")
                    Return
                End Try
            End Using
        End If
        'Import Child
        Dim drChildFead As DataTable = Vars.gblDBConnector.GetDataTable("Select * From Children")
        ' The child is matched on its own CRN across all Children rows, hidden ones included, with
        ' the same quote doubling as the family lookup.
        Dim drChildFound As DataRow() = drChildFead.Select("CRN = '" & txtChildCrn.Text.Replace("'", "''") & "'")
        If drChildFound.Length > 0 Then
            'we have found a matching child 
            ChildGUID = drChildFound(0)("ChildrenGuid").ToString()
            Dim FOundChildMessage As String = drChildFound(0)("Firstname").ToString() & "  " & drChildFound(0)("Surname").ToString()
            ' A hidden match is restored before the prompt, so the restore stays even if the user
            ' then cancels.
            If drChildFound(0)("Visible") = False Then
                Vars.gblDBConnector.ExecuteNonQuery(String.Format("Update Children Set Visible = 1 Where ChildrenGuid = '{0}' ", ChildGUID))
                FOundChildMessage = FOundChildMessage & vbCrLf & "Child Returned From Recycle Bin"
            End If
            FOundChildMessage = FOundChildMessage & vbCrLf & "Child details updated from this enrolment."
            ' Cancel stops before the status update; OK keeps the existing child's guid for that
            ' update.
            If MessageBox.Show(Me, FOundChildMessage, "Child Already on File", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then Return
        Else
            Using connection As New MySqlConnection(gblConnectionString)
                Dim gender As String = ""
                ' Only "Male", "Female" and "Binary" are mapped, to M, F and B; any other value
                ' leaves gender empty, and that empty string is saved.
                Select Case drSelectedEnrolment("Child1Gender").ToString()
                    Case "Male"
                        gender = "M"
                    Case "Female"
                        gender = "F"
                    Case "Binary"
                        gender = "B"
                End Select
                connection.Open()
                Dim command As New MySqlCommand()
                command.Connection = connection
                Dim InsSql As String

                ChildGUID = Guid.NewGuid().ToString()


                InsSql = "insert into Children ({0}) values({1})"
                MakeSql(InsSql, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, True)
                MakeSql(InsSql, "ModifiedBy", "'" & MySqlHelper.EscapeString(clsCentreDetails.KMLoginFullName) & "'", False)
                MakeSql(InsSql, "CentreGuid", "'" & clsCentreDetails.CentreGUID & "'", False)
                MakeSql(InsSql, "Visible", True, False)
                MakeSql(InsSql, "ChildrenGuid", "'" & ChildGUID.ToString & "'", False)
                MakeSql(InsSql, "FamilyGuid", "'" & FamilyGUID & "'", False)
                ' FamilyGuid and FamilyID come from either the matched family or the one just
                ' inserted, so the new child is always linked to the family found or created
                ' above.
                MakeSql(InsSql, "FamilyID", "@FamilyID", False)
                command.Parameters.AddWithValue("@FamilyID", FamilyID)
                MakeSql(InsSql, "Firstname", "'" & MySqlHelper.EscapeString(txtChildFirstname.Text) & "'", False)
                MakeSql(InsSql, "Surname", "'" & MySqlHelper.EscapeString(txtChildSurname.Text) & "'", False)
                MakeSql(InsSql, "CRN", "'" & MySqlHelper.EscapeString(txtChildCrn.Text) & "'", False)
                ' The DOB saved is the one in the text box, which the staff member may have
                ' changed after it was filled in from the row.
                MakeSql(InsSql, "DOB", SqlDate(DateCheck(txtChildDOB.Text)), False)

                MakeSql(InsSql, "Gender", "'" & gender & "'", False)

                MakeSql(InsSql, "AllowPhotosForObservations", BoolCheck(chkObservations.Checked), False)
                MakeSql(InsSql, "AllowPhotosForSocialMedia", BoolCheck(chkSocialMedia.Checked), False)
                MakeSql(InsSql, "CourtOrderInPlace", BoolCheck(chkCourtOrderInPlace.Checked), False)
                MakeSql(InsSql, "Medication", "'" & MySqlHelper.EscapeString(txtMedications.Text) & "'", False)
                MakeSql(InsSql, "Allergies", "'" & MySqlHelper.EscapeString(txtAllergies.Text) & "'", False)

                CleanSql(InsSql)
                Try
                    command.CommandText = InsSql
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    MsgBox("Child Details Updated", , "Update Completed")
                Catch myerror As Exception
                    MsgBox("Child Table Not Updated" & vbCrLf & myerror.Message, , "Error Rec-52")
                    Return
                End Try
            End Using
        End If
        Using connectionAdmin As New MySqlConnection(gblConnectionString)
            connectionAdmin.Open()
            Dim commandAdmin As New MySqlCommand()
            commandAdmin.Connection = connectionAdmin
            ' Records the outcome on the enrolment itself: status Approved plus the family and
            ' child guids that were used, keyed on the hidden guid box.
            clsAdminManager.ExecuteNonQuery_Admin(String.Format("Update Enrolment_Details Set EnrolmentStatus = 'Approved', FamilyGuid = '{0}',  ChildrenGuid = '{1}' Where Enrolment_DetailsGuid = '{2}' ", FamilyGUID, ChildGUID, txtEnrolmentDetailsGuid.Text))
        End Using
        ' Reloading re-reads the enrolments so the grid shows the new status.
        LoadData()


    End Sub

    ''' <summary>
    ''' Fills state and postcode from the suburb classification whose name matches the suburb typed,
    ''' in upper case, and locks both boxes; an unknown suburb unlocks them for manual entry, and a
    ''' blank suburb changes nothing.
    ''' </summary>
    Private Sub UpdateStatePostCode(ByRef txtSuburb As TextBox, ByRef txtState As TextBox, ByRef txtPostCode As TextBox)
        If Len(Trim(txtSuburb.Text)) > 0 Then
            Dim row As DataRow = Vars.GetSuburbRowByName(UCase(Trim(txtSuburb.Text)))
            If Not row Is Nothing Then
                ' Text1 is read as the state and Text2 as the postcode, the same columns the
                ' suburb inserts above write.
                txtState.Text = row("Text1").ToString()
                txtPostCode.Text = row("Text2").ToString()
                txtState.ReadOnly = True
                txtPostCode.ReadOnly = True
            Else
                txtState.ReadOnly = False
                txtPostCode.ReadOnly = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the enrolment shown in the detail boxes as Removed, then reloads; no family or child
    ''' rows are touched.
    ''' </summary>
    Private Sub butRemoveEnrolment_Click(sender As Object, e As EventArgs) Handles butRemoveEnrolment.Click
        Using connectionAdmin As New MySqlConnection(gblConnectionString)
            connectionAdmin.Open()
            Dim commandAdmin As New MySqlCommand()
            commandAdmin.Connection = connectionAdmin
            clsAdminManager.ExecuteNonQuery_Admin(String.Format("Update Enrolment_Details Set EnrolmentStatus = 'Removed'  Where Enrolment_DetailsGuid = '{0}' ", txtEnrolmentDetailsGuid.Text))
        End Using
        LoadData()

    End Sub

    ''' <summary>
    ''' Works like the import, but writes to WaitingListPendingFamilies and
    ''' WaitingListPendingChildren and only sets the enrolment's status. It stores fewer fields:
    ''' just parent name, CRN, DOB, address and contacts, and the child's details.
    ''' </summary>
    Private Sub butSendToWaitingList_Click(sender As Object, e As EventArgs) Handles butSendToWaitingList.Click

        If IsNothing(drSelectedEnrolment) Then
            MsgBox("No Record Selected", , "Error")
            Return

        End If
        If (DateCheck(txtDOB.Text) = Date.MinValue Or (DateCheck(txtChildDOB.Text) = Date.MinValue)) Then
            MsgBox("Date of Birth is Mandatory", , "Date of Birth")
            Return

        End If
        If String.IsNullOrEmpty(txtCRN.Text) Or String.IsNullOrEmpty(txtChildCrn.Text) Then
            MsgBox("CRN is Missing - Manual Entry Required . ", , "No CRN")
            Return

        End If

        ' The tab is only whitespace to the database, so this reads the whole
        ' WaitingListPendingFamilies table.
        Dim drFead As DataTable = Vars.gblDBConnector.GetDataTable("Select * From " & vbTab & "WaitingListPendingFamilies")
        ' Pending families are matched on ParentCRN, with quotes doubled as in the import.
        Dim drFoundAr As DataRow() = drFead.Select("ParentCRN = '" & txtCRN.Text.Replace("'", "''") & "'")
        Dim PendingFamilyGUID As String = ""

        Dim ChildGUID As String = ""
        If drFoundAr.Length > 0 Then
            'we have found a matching family
            If MessageBox.Show(Me, "Family Already in Waiting List", "CRN Found on File", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then Return
            ' OK reuses the existing pending family.
            PendingFamilyGUID = drFoundAr(0)("WaitingListPendingFamiliesGuid")
        Else
            'save family first
            'store the connetion
            Using connection As New MySqlConnection(gblConnectionString)
                connection.Open()
                Dim command As New MySqlCommand()
                command.Connection = connection
                Dim InsSql As String

                PendingFamilyGUID = Guid.NewGuid().ToString()


                InsSql = "insert into WaitingListPendingFamilies ({0}) values({1})"
                ' Here the guid column is the first one built, so it gets the extra True that the
                ' import handler gives ModifiedOn.
                MakeSql(InsSql, "WaitingListPendingFamiliesGuid", "'" & PendingFamilyGUID & "'", False, True)
                MakeSql(InsSql, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, False)
                MakeSql(InsSql, "ModifiedBy", "'" & MySqlHelper.EscapeString(clsCentreDetails.KMLoginFullName) & "'", False, False)
                MakeSql(InsSql, "ParentLastName", "'" & MySqlHelper.EscapeString(txtGuardianSurname.Text) & "'", False, False)
                MakeSql(InsSql, "ParentFirstName", "'" & MySqlHelper.EscapeString(txtGuardianFirstname.Text) & "'", False, False)
                MakeSql(InsSql, "ParentCRN", "'" & MySqlHelper.EscapeString(txtCRN.Text) & "'", False, False)
                MakeSql(InsSql, "ParentDOB", SqlDate(DateCheck(txtDOB.Text)), False)
                MakeSql(InsSql, "ParentStreet", "'" & MySqlHelper.EscapeString(txtGuardianAddress1.Text) & "'", False, False)
                Dim SuburbsName As String = UCase(String.Format("{0}", txtGuardianSuburb.Text))
                Dim SuburbState As String = UCase(String.Format("{0}", txtGuardianState.Text))
                Dim surbsPostCode As String = String.Format("{0}", txtGuardianPostCode.Text)
                Dim SuburbGUID As String = ""
                'If we have a Suburb

                If Not String.IsNullOrEmpty(String.Format("{0}", txtGuardianSuburb.Text)) Then
                    ' The same suburb rule as in the import: reuse a known classification, or add
                    ' one only when the state has 2 or 3 characters.
                    Dim ClassificationDT As DataTable = Vars.gblDBConnector.GetDataTable("Select * From Classifications Where Name = '" & MySqlHelper.EscapeString(SuburbsName) & "' and Length(Text1) > 0  and Length(Text2) > 0 ")
                    'If we have found the suburb is a Classification DataRow
                    If Not ClassificationDT Is Nothing AndAlso ClassificationDT.Rows.Count > 0 Then
                        Dim ClassificationDR As DataRow = ClassificationDT.Select().FirstOrDefault()
                        SuburbGUID = String.Format("{0}", ClassificationDR("ClassificationsGuid"))
                        'Else if the state is correct pop the new Suburb, PostCode, State into classifications 
                    ElseIf SuburbState.Length = 2 Or SuburbState.Length = 3 Then
                        SuburbGUID = Guid.NewGuid.ToString
                        Try
                            Vars.gblDBConnector.ExecuteNonQuery("Insert Into Classifications (Name, Text1, Text2 , TypeID, CentreGuid, ClassificationsGUID, Visible ) Values ('" & MySqlHelper.EscapeString(SuburbsName) & "' , '" & MySqlHelper.EscapeString(SuburbState) & "', '" & MySqlHelper.EscapeString(surbsPostCode) & "', 14, '" & clsCentreDetails.CentreGUID & "', '" & SuburbGUID & "', True )")
                        Catch ex As Exception
                            MsgBox(ex.Message, , "Error Updating New Suburb")
                            Return
                        End Try

                    End If

                End If
                'SuburbState, PostCode and Suburb GUI should be available now
                MakeSql(InsSql, "ParentSuburbGuid", "'" & SuburbGUID & "'", False)
                ' No partner, employer, emergency contact or doctor fields are stored for a
                ' pending family.
                MakeSql(InsSql, "ParentHomePhone", "'" & MySqlHelper.EscapeString(txtGuardianPh1.Text) & "'", False)
                MakeSql(InsSql, "ParentMobilePhone", "'" & MySqlHelper.EscapeString(txtGuardianPh2.Text) & "'", False)
                MakeSql(InsSql, "ParentEmail", "'" & MySqlHelper.EscapeString(txtGuardianEmail.Text) & "'", False)


                CleanSql(InsSql)
                Try
                    command.CommandText = InsSql
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    MsgBox("Family Details Updated", , "Update Completed")
                Catch myerror As Exception
                    MsgBox("Family Table Not Updated" & vbCrLf & myerror.Message, , "Error Rec-51")
                    Return
                End Try
            End Using
        End If
        'Import Child
        Dim drChildFead As DataTable = Vars.gblDBConnector.GetDataTable("Select * From WaitingListPendingChildren")
        ' Pending children are matched on ChildCRN; a match writes nothing and only asks whether
        ' to go on.
        Dim drChildFound As DataRow() = drChildFead.Select("ChildCRN = '" & txtChildCrn.Text.Replace("'", "''") & "'")
        If drChildFound.Length > 0 Then
            'we have found a matching child 
            Dim FOundChildMessage As String = drChildFound(0)("ChildFirstname").ToString() & "  " & drChildFound(0)("ChildLastname").ToString()
            FOundChildMessage = FOundChildMessage & vbCrLf & "Child Already in Waiting List"
            ' OK goes straight on to marking the enrolment as on the waiting list, without adding
            ' a second pending child.
            If MessageBox.Show(Me, FOundChildMessage, "Child Already on File", MessageBoxButtons.OKCancel) = DialogResult.Cancel Then Return
        Else
            Using connection As New MySqlConnection(gblConnectionString)
                Dim gender As String = ""
                Select Case drSelectedEnrolment("Child1Gender").ToString()
                    Case "Male"
                        gender = "M"
                    Case "Female"
                        gender = "F"
                    Case "Binary"
                        gender = "B"
                End Select
                connection.Open()
                Dim command As New MySqlCommand()
                command.Connection = connection
                Dim InsSql As String

                ChildGUID = Guid.NewGuid().ToString()


                InsSql = "insert into WaitingListPendingChildren ({0}) values({1})"
                MakeSql(InsSql, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, True)
                MakeSql(InsSql, "ModifiedBy", "'" & MySqlHelper.EscapeString(clsCentreDetails.KMLoginFullName) & "'", False)

                ' Links the pending child to the pending family found or inserted above.
                MakeSql(InsSql, "PendingFamilyGuid", "'" & PendingFamilyGUID & "'", False)
                MakeSql(InsSql, "ChildFirstname", "'" & MySqlHelper.EscapeString(txtChildFirstname.Text) & "'", False)
                MakeSql(InsSql, "ChildLastname", "'" & MySqlHelper.EscapeString(txtChildSurname.Text) & "'", False)
                MakeSql(InsSql, "ChildCRN", "'" & MySqlHelper.EscapeString(txtChildCrn.Text) & "'", False)
                MakeSql(InsSql, "ChildDOB", SqlDate(DateCheck(txtChildDOB.Text)), False)

                MakeSql(InsSql, "ChildGender", "'" & gender & "'", False)

                MakeSql(InsSql, "AllowPhotosForObservations", BoolCheck(chkObservations.Checked), False)
                MakeSql(InsSql, "AllowPhotosForSocialMedia", BoolCheck(chkSocialMedia.Checked), False)
                MakeSql(InsSql, "CourtOrderInPlace", BoolCheck(chkCourtOrderInPlace.Checked), False)

                CleanSql(InsSql)
                Try
                    command.CommandText = InsSql
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    MsgBox("Child Details Updated", , "Update Completed")
                Catch myerror As Exception
                    MsgBox("Child Table Not Updated" & vbCrLf & myerror.Message, , "Error Rec-52")
                    Return
                End Try
            End Using
        End If
        Using connectionAdmin As New MySqlConnection(gblConnectionString)
            connectionAdmin.Open()
            Dim commandAdmin As New MySqlCommand()
            commandAdmin.Connection = connectionAdmin
            ' Marks the enrolment as on the waiting list. FamilyGuid and ChildrenGuid are left for
            ' the later import.
            clsAdminManager.ExecuteNonQuery_Admin(String.Format("Update Enrolment_Details Set EnrolmentStatus = 'On Waiting List' Where Enrolment_DetailsGuid = '{0}' ", txtEnrolmentDetailsGuid.Text))
        End Using
        ' Reloading shows the new status; when this enrolment is selected again, SelectRow turns
        ' the waiting-list button green.
        LoadData()


    End Sub
End Class
